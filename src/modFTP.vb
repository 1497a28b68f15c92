Imports System.IO
Imports System.Net

Module modFTP

    ''' <summary>
    ''' Set by the 550 case below; cleared at the start of each download.
    ''' </summary>
    Public booNoFile As Boolean = False

    Public Sub DLFTP(ByVal booDelete As Boolean, ByVal localFile As String, ByVal remoteFile As String, ByVal username As String, ByVal password As String, ByVal URIPathOnly As String)
        'PURPOSE:   Download or delete a single file on FTP

        Dim RequestURI As String = URIPathOnly & remoteFile
        ' Plain concatenation adds no separator, so URIPathOnly must end with "/" or remoteFile
        ' must start with one.
        Dim wrGETRequest As FtpWebRequest = FtpWebRequest.Create(RequestURI)
        wrGETRequest.Credentials = New NetworkCredential(username, password)
        wrGETRequest.KeepAlive = False
        wrGETRequest.UseBinary = True

        If booDelete = False Then
            booNoFile = False
            Try
                wrGETRequest.Method = WebRequestMethods.Ftp.DownloadFile
                Using wrGETResponse As FtpWebResponse = wrGETRequest.GetResponse
                    Using responseStream As Stream = wrGETResponse.GetResponseStream
                        ' Opened only after the server has responded, so a failed request leaves
                        ' any existing local file untouched. FileMode.Create overwrites it
                        ' otherwise.
                        Using fs As New FileStream(localFile, FileMode.Create)
                            Dim bytBuffer(2047) As Byte
                            Dim intReadCount As Integer = 0
                            Do
                                intReadCount = responseStream.Read(bytBuffer, 0, bytBuffer.Length)
                                fs.Write(bytBuffer, 0, intReadCount)
                            Loop While Not intReadCount = 0
                            responseStream.Close()
                            fs.Flush()
                            fs.Close()
                        End Using
                        responseStream.Close()
                    End Using
                    wrGETResponse.Close()
                End Using
            Catch ex As WebException When TypeOf ex.Response Is FtpWebResponse AndAlso CType(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable
                ' Status 550: the file is not there
                booNoFile = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        Else
            ' This branch has no Try, so a failed delete raises to the caller.
            wrGETRequest.Method = WebRequestMethods.Ftp.DeleteFile
            wrGETRequest.GetResponse.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns the file's text; any error is shown and Nothing is returned.
    ''' </summary>
    Public Function FtpFile(ByVal URL As String, ByVal user_name As String, ByVal password As String) As String
        Dim response As WebResponse = Nothing

        Try
            Dim reqFTP As FtpWebRequest
            ' Create the request object from the URL provided
            reqFTP = DirectCast(FtpWebRequest.Create(URL), FtpWebRequest)
            ' Specify the command to be executed.
            reqFTP.Method = WebRequestMethods.Ftp.DownloadFile
            ' Provide the WebPermission Credintials
            reqFTP.Credentials = New NetworkCredential(user_name, password)

            ' Get the Server's Response Stream
            response = reqFTP.GetResponse()
            Dim answerstream As Stream = response.GetResponseStream()
            Dim buffer As Byte() = New Byte(1024) {}
            Dim bytesread As Long = 0
            Dim response_string As String = ""
            ' Loop through the response stream
            Dim count As Integer = answerstream.Read(buffer, 0, buffer.Length)

            While count > 0
                bytesread += count
                response_string &= System.Text.Encoding.Default.GetString(buffer, 0, count)
                count = answerstream.Read(buffer, 0, 1024)
            End While
            ' Reading is done. Close network stream 
            answerstream.Close()
            Return response_string

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            If response IsNot Nothing Then response.Close()
        End Try
    End Function
End Module
