''' <summary>
''' Opens the site's resume page in the form's embedded browser when the form loads. The network
''' check uses a value taken once at construction, and a missing connection only shows an error box.
''' With a connection the fixed URL is validated, given an http prefix if it has no scheme, evicted
''' from the WinInet cache and navigated to. A URI format error is logged to the console and to
''' Main's status log as DSP_URL_1.
''' </summary>
Public Class AddResume
    Dim xURL As String
    Dim xFunctionName As String
    Dim xValue As String
    Dim isAvailable As Boolean = My.Computer.Network.IsAvailable

    Public Declare Ansi Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName _
                                             As String) As Integer

    Private Sub AddResume_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If isAvailable = False Then
                MessageBox.Show("Internet access required to use this software." _
                                + vbCrLf + "Please connect to the internet and try again", _
                                "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                xURL = ""
                xURL = "https://www.welbeto.example/Secure/Application/Resume.aspx"

                ' Data validation
                If String.IsNullOrEmpty(xURL) Then
                    Exit Sub
                End If
                If xURL.Equals("about:blank") Then
                    Exit Sub
                End If

                ' If URL does not begin with http:// or https:// then add http:// 
                If xURL.StartsWith("http://") = False And xURL.StartsWith("https://") = False Then
                    xURL = "http://" + xURL
                End If

                ' Deleting the cache entry first makes the navigation load the current server
                ' copy.
                DeleteUrlCacheEntry(xURL)

                WebBrowser.Navigate(New Uri(xURL))
                WebBrowser.AllowNavigation = True
            End If
        Catch ex As UriFormatException
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_URL_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
