' Stand-in for the vendor's library PmsGuidSourceNet4 (not available here): only the member the
' program calls. Built only off Windows (see src/lannoNo.vbproj and README.md).
Imports System.Data.OleDb

Namespace Global.PmsGuidSourceNet4

    Public Class main

        ''' <summary>
        ''' The licence number the company file holds (company.licno), or "" when it holds none or
        ''' cannot be read.
        ''' </summary>
        Public Function GetLicNoForCloud(ByVal companyFile As String, ByVal password As String) As String
            Try
                Using connection As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & companyFile & ";Jet OLEDB:Database Password=" & password)
                    connection.Open()
                    Using command As New OleDbCommand("SELECT licno FROM company WHERE licno IS NOT NULL AND licno<>''", connection)
                        Return Convert.ToString(command.ExecuteScalar()).Trim()
                    End Using
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function

    End Class

End Namespace
