' Part of the stand-in web service (see Program.vb): the operations lannoNo's jobs call, each doing
' its work on the SQLite file and files folder of the data folder.
Imports System.Web.Services

<WebService(Namespace:="http://tempuri.org/")>
<WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)>
Public Class PmsWebService
    Inherits WebService

    ''' <summary>
    ''' The registration's receiver address: this server's base URL, with no trailing slash.
    ''' </summary>
    <WebMethod>
    Public Function asReturnValues(asLicenseNoORGUIDNo As String, asType As Integer, asWhatToReturn As Integer) As String
        Return Store.BaseUrl
    End Function

    <WebMethod>
    Public Function JK_pmsGetInformation(SelectQuery As String) As DataTable
        Return Store.Query(SelectQuery)
    End Function

    ''' <summary>
    ''' A licence verdict: always refused.
    ''' </summary>
    <WebMethod>
    Public Function asWSCheckServices(asServiceType As Integer, asPartyReg As String, asCurrentDate As String, asCheckRegistrationValidity As Boolean) As String
        Return "FAILED"
    End Function

    ''' <summary>
    ''' A licence verdict: always refused.
    ''' </summary>
    <WebMethod>
    Public Function asCheckAndCreateDatabaseForOrderApp(RegNo As String) As String
        Return "LICENSE NOT VALID"
    End Function

End Class
