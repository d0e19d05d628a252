' Stand-in for AECLicense.dll, the maker's web-licence client (licence routes 3 and 4).
' The maker's licence server cannot be reached from this build, so every login and
' expiry query is refused; getMd5Hash computes a real MD5 digest.
Imports System.Security.Cryptography
Imports System.Text

Namespace Global.AECLicense

    Public Class Class1

        ''' <summary>
        ''' Web login for product ProNo/ProCode. Returns &gt;0 when the server grants a licence,
        ''' &lt;0 when it refuses; with no licence server every login is refused.
        ''' </summary>
        Public Function login(ByVal ProNo As Integer, ByVal ProCode As String, ByVal SrialNo As String, _
                              ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, _
                              ByVal LoginSw As Integer) As Integer
            Return -1
        End Function

        ''' <summary>
        ''' Gives the licence back to the server. No licence was granted, so none is held: -1.
        ''' </summary>
        Public Function logout(ByVal ProNo As Integer, ByVal ProCode As String, ByVal SrialNo As String, _
                               ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        ''' <summary>
        ''' Asks the server for the licence's expiry date (LMDate), the server's date (TDDate) and
        ''' the licence mode. With no server nothing is known: False and empty outputs.
        ''' </summary>
        Public Function ymd(ByVal ProNo As Integer, ByVal ProCode As String, ByVal SrialNo As String, _
                            ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, _
                            ByRef LMDate As String, ByRef TDDate As String, ByRef ModeFlag As Integer) As Boolean
            LMDate = ""
            TDDate = ""
            ModeFlag = 0
            Return False
        End Function

        ''' <summary>
        ''' MD5 digest of the text (UTF-8) as 32 lower-case hex digits.
        ''' </summary>
        Public Function getMd5Hash(ByVal input As String) As String
            Dim sb As New StringBuilder()
            Using md5Hash As MD5 = MD5.Create()
                For Each b As Byte In md5Hash.ComputeHash(Encoding.UTF8.GetBytes(input))
                    sb.Append(b.ToString("x2"))
                Next
            End Using
            Return sb.ToString()
        End Function

    End Class

    ''' <summary>
    ''' Named by an Imports of the program (frm杭条件オプション); nothing in it is called.
    ''' </summary>
    Public Module AecLic
    End Module

End Namespace
