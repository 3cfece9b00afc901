Imports System.Net
Imports System.IO

Class ClassWebRetrieve

    Public Function WebDownload(ByVal sServer As String, ByVal sFileNameToDownload As String, ByVal sUserName As String, ByVal sPassword As String) As Boolean

        ' This subroutine will download a file
        ' in a subfolder from a webserver that uses
        ' IIS and username and password secured files.

        Dim StreamResponse As Stream = Nothing
        Dim oFileStream As FileStream = Nothing
        Try

            WebDownload = False

            ' The local file has to stay inside the app path.

            Dim sBaseFolder As String = Path.GetFullPath(Application.StartupPath)
            ' The trailing separator keeps a sibling such as "C:\AppOther\x" from passing a prefix
            ' check against "C:\App".
            If Not sBaseFolder.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                sBaseFolder &= Path.DirectorySeparatorChar
            End If
            ' GetFullPath resolves ".." segments first, so a name that climbs out of the startup
            ' folder fails the prefix check below and the function returns False.
            Dim sLocalFilePath As String = Path.GetFullPath(Application.StartupPath + "/" + sFileNameToDownload)
            If Not sLocalFilePath.StartsWith(sBaseFolder, StringComparison.OrdinalIgnoreCase) Then
                Exit Function
            End If

            ' The name is appended without a separator, so sServer must end with "/".
            Dim WebClientRequest As HttpWebRequest = WebRequest.Create(sServer & sFileNameToDownload)
            WebClientRequest.Credentials = New NetworkCredential(sUserName, sPassword)

            Dim WebClientResponse As HttpWebResponse = WebClientRequest.GetResponse()
            StreamResponse = WebClientResponse.GetResponseStream()

            ' There is no way to tell the file size from
            ' IIS as it is streamed back to the local computer
            ' so we start with a 100K buffer and double it
            ' whenever it is full.
            ' You should figure out an efficient way to 
            ' filter out abusive queries that ask for
            ' extremely large files.
            ' An application that is used only internally
            ' such as on an Intranet does not need to
            ' be concerned about this.

            Dim iBytesRead As Integer
            Dim iTotalBytesRead As Integer
            ' Upper bound 100000 gives 100001 bytes. iTotalBytesRead holds the free space left,
            ' not a running total.
            Dim sReadBuffer(100000) As Byte
            iTotalBytesRead = sReadBuffer.Length
            iBytesRead = 0

            ' Read the chuncks of the file until the 
            ' file is completely read.

            Do While iTotalBytesRead > 0
                ' Read may return fewer bytes than asked, so each call fills from offset
                ' iBytesRead. The loop ends at end of stream; a full buffer is doubled.
                Dim iBytesReadInCurrentOperation As Integer = StreamResponse.Read(sReadBuffer, iBytesRead, iTotalBytesRead)
                If iBytesReadInCurrentOperation = 0 Then Exit Do

                iBytesRead += iBytesReadInCurrentOperation
                iTotalBytesRead -= iBytesReadInCurrentOperation
                If iTotalBytesRead = 0 Then
                    ReDim Preserve sReadBuffer(2 * sReadBuffer.Length - 1)
                    iTotalBytesRead = sReadBuffer.Length - iBytesRead
                End If
            Loop

            ' Save the file in the app path. If you are downloading
            ' an executable make sure to change the code below
            ' to something like c:\windows\yourapp.exe

            oFileStream = New FileStream(sLocalFilePath, FileMode.Create, FileAccess.Write)
            oFileStream.Write(sReadBuffer, 0, iBytesRead)

            StreamResponse.Close()
            oFileStream.Close()

            WebDownload = True
        Catch ex As Exception
            WebDownload = False
        Finally
            ' Closes the streams also when a read or write failed; a second Close does nothing.
            If StreamResponse IsNot Nothing Then StreamResponse.Close()
            If oFileStream IsNot Nothing Then oFileStream.Close()
        End Try

    End Function

End Class
