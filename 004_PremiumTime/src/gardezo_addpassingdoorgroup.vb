Public Class gardezo_addpassingdoorgroup
    Inherits System.Windows.Forms.Form
End Class
