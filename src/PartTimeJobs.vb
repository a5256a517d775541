Partial Public Class PartTimeJobs
    ''' <summary>
    ''' Make sure the specified URL is not in the cache
    ''' </summary>
    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer
    Private xURL As String
    Private xFunctionName As String
    Private xValue As String
    ''' <summary>
    ''' Read once when the form is built, so later connection changes go unnoticed.
    ''' </summary>
    Private isAvailable As Boolean = My.Computer.Network.IsAvailable
    Private Sub PartTimeJobs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Without a network only a message appears; the form stays open blank.
            If isAvailable = False Then
                MessageBox.Show("Internet access required to use this software." & vbCrLf & _
                              "Please connect to the internet and try again", _
                            "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                xURL = ""
                xURL = "http://www.careerportal.example/Application/List-of-Part-Time-Temp-Agencies.aspx"

                If String.IsNullOrEmpty(xURL) Then
                    Exit Sub
                End If
                If xURL.Equals("about:blank") Then
                    Exit Sub
                End If
                ' 
                ' Browsers will pretend that the address has http:// in front of it so if we are going to 
                ' compare addresses, we need to add that to be consistent.
                ' 
                If xURL.StartsWith("http://") = False And xURL.StartsWith("https://") = False Then
                    xURL = "http://" & xURL
                End If
                '
                ' Make sure the specified URL is not in the cache
                '
                DeleteUrlCacheEntry(xURL)

                ' A malformed address makes New Uri throw; only that exception is caught below.
                WebBrowser.Navigate(New Uri(xURL))

                WebBrowser.AllowNavigation = True

            End If

        Catch ex As UriFormatException
            System.Console.WriteLine(ex.Message)
            ' All four pages log under this same name.
            xFunctionName = "DSP_URL_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
