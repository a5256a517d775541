''' <summary>
''' Loads the invite page into the form's WebBrowser on load, provided a network was available when
''' the form was constructed. The cached copy is cleared first, so the server is asked again rather
''' than a stored page being shown. Errors from building the Uri go to the console and to the status
''' log under the code "DSP_URL_1".
''' </summary>
Public Class InviteFriends
    Dim xURL As String
    Dim xFunctionName, xValue As String
    Dim isAvailable As Boolean = My.Computer.Network.IsAvailable
    Private Sub InviteFriends_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If isAvailable = False Then
                MessageBox.Show("Internet access required to use this software." & vbCrLf & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                xURL = ""
                xURL = "https://www.careerportal.example/Secure/Application/Invite-Friends.aspx"

                If String.IsNullOrEmpty(xURL) Then
                    Exit Sub
                End If

                'Homepage - Exit sub
                If xURL.Equals("about:blank") Then
                    Exit Sub
                End If

                'Prepend http:// if no URI found in entered URL
                If Not ((xURL.StartsWith("http://")) Or (xURL.StartsWith("https://"))) Then
                    xURL = "http://" & xURL
                End If

                'Remove the cached copy of the page
                DeleteUrlCacheEntry(xURL)

                'Human-readable code to navigate to a URL
                WebBrowser.Navigate(New Uri(xURL))
                ' Set after the first Navigate call, so later page-to-page navigation within the
                ' control stays allowed.
                WebBrowser.AllowNavigation = True
            End If
        Catch ex As UriFormatException 'Invalid URI specified
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_URL_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" ( _
      ByVal lpszUrlName As String) As Integer

End Class
