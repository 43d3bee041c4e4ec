''' <summary>
''' Serializable class with no members, so instances carry no data.
''' </summary>
<Serializable()> _
Public Class formulaCl
  
End Class
