Public Class frm_employeeTable
    Inherits System.Windows.Forms.Form
End Class
