Public Class gardezo_addpassingdoorsettinguser
    Inherits System.Windows.Forms.Form
End Class
