''' <summary>
''' Selects on a language code (TH, EN or JA) and then on a text key, but no case assigns anything,
''' so TLanguage always returns Nothing.
''' </summary>
Public Class cLanguage
    Public Function TLanguage(ByVal sLang As String, ByVal sT As String)

        Try
            Select Case sLang
                Case "TH"
                    Select Case sT
                        Case "s"
                    End Select
                Case "EN"
                    Select Case sT
                        Case "s"
                    End Select
                Case "JA"
                    Select Case sT
                        Case "s"

                    End Select
            End Select
        Catch ex As Exception
        End Try
    End Function
End Class
