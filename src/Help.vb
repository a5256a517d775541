''' <summary>
''' Opens a fixed support address in the form's WebBrowser on load, following the same steps as the
''' other portal forms: a network check, then cache removal, then navigation. Bad addresses are
''' logged rather than raised.
''' </summary>
Public Class Help
    Dim xURL As String
    Dim xFunctionName, xValue As String
    Dim isAvailable As Boolean = My.Computer.Network.IsAvailable
    Private Sub Help_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' With no network the message is shown and the form is left without a page, and
            ' nothing is logged.
            If isAvailable = False Then
                MessageBox.Show("Internet access required to use this software." & vbCrLf & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                xURL = ""
                xURL = "http://www.careerportal.example/Application/Support.aspx"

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
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Declared separately in each form, and its nonzero-on-success result is discarded.
    ''' </summary>
    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" ( _
      ByVal lpszUrlName As String) As Integer

End Class
