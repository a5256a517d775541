''' <summary>
''' Shows the portal login page in the form's WebBrowser when the form loads. The network flag, read
''' once at construction, decides between a stop message and navigation. Navigation is preceded by
''' deleting the WinINet cache entry for the same address. A UriFormatException is reported through
''' Main.UpdateStatusLog with the code "DSP_URL_1".
''' </summary>
Public Class Login
    Dim xURL As String
    Dim xFunctionName, xValue As String
    Dim isAvailable As Boolean = My.Computer.Network.IsAvailable
    Private Sub Login_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If isAvailable = False Then
                MessageBox.Show("Internet access required to use this software." & vbCrLf & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                xURL = ""
                xURL = "https://www.careerportal.example/Secure/Application/Login.aspx"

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
                WebBrowser.AllowNavigation = True
            End If
        Catch ex As UriFormatException 'Invalid URI specified
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_URL_1"
            xValue = "Error: " & ex.Message
            ' Every form here uses the same "DSP_URL_1" code, so a log entry does not identify
            ' which page failed.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" ( _
      ByVal lpszUrlName As String) As Integer

End Class
