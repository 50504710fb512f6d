Imports System.IO

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction

        'Sends the browser to the sign-in page when nobody is signed in
        Public Sub CheckSession()
            ' Len gives 0 both for a missing session entry and for an empty code, so either one
            ' sends the browser to sign in.
            Dim _Context As HttpContext = HttpContext.Current
            If Len(_Context.Session("UserCode")) <= 0 Then
                ' ReturnUrl carries the raw path and query, URL-encoded, so sign-in can come back
                ' to it; True ends the response, so no page code runs after this for the request.
                _Context.Response.Redirect("~/Login.aspx?ReturnUrl=" + HttpUtility.UrlEncode(_Context.Request.RawUrl), True)
            End If
        End Sub

        'Flag True: through the ScriptManager (partial postbacks), False: through the page's ClientScript
        Public Sub RunScript(ByVal _Page As Page, ByVal Script As String, ByVal Flag As Boolean)
            If Flag Then
                ' The script text doubles as its key, so registering the same script twice in one
                ' request adds it once.
                ScriptManager.RegisterStartupScript(_Page, _Page.GetType(), Script, Script, True)
            Else
                _Page.ClientScript.RegisterStartupScript(_Page.GetType(), Script, Script, True)
            End If
        End Sub

        Public Sub AddToLogFile(ByVal Message As String, ByVal ex As Exception, ByVal Str1 As String, ByVal Str2 As String)
            Dim _Folder As String = HttpContext.Current.Server.MapPath("~/App_Data")
            Directory.CreateDirectory(_Folder)
            ' Line breaks in the exception text become spaces so each call appends exactly one
            ' line; a Nothing exception leaves an empty field.
            File.AppendAllText(Path.Combine(_Folder, "ErrorLog.txt"), DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") + " | " + Message + " | " _
                               + Convert.ToString(ex).Replace(vbCr, " ").Replace(vbLf, " ") + " | " + Str1 + " | " + Str2 + vbLf)
        End Sub
    End Class
End Namespace
