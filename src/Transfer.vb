' Uploads one local file through a web service proxy. It reads the whole file into memory and
' sends it with the warehouse and site codes and passwords from Config, to the endpoint URL from
' Config. A missing file or a missing response throws. A Failure acknowledgement returns False,
' and any other acknowledgement returns True. The Finally block closes the stream on every path
' once it has been opened.
Imports System.IO

Public Class Transfer

    Public Sub New()

    End Sub

    Public Function UploadFile(ByVal FileName As String, ByVal SiteCode As String) As Boolean
        Dim fs As FileStream
        Dim oConfig As New Config


        Try
            If File.Exists(FileName) = False Then
                Throw New Exception("Selected file does not exist")
            End If

            Dim fi As New FileInfo(FileName)
            ' The stream is opened inside the Try, so it is still Nothing when the existence check
            ' throws. That is why the Finally block tests it before closing.
            fs = File.Open(FileName, FileMode.Open, FileAccess.Read)

            'Read the file into ByteArray
            Dim Content() As Byte
            Dim Length As Long = fs.Length
            ' For an empty file this gives a zero-length array, and the read loop is skipped.
            ReDim Content(Length - 1)
            ' A read may return fewer bytes than asked for, so read until the file is in or it ends.
            Dim Offset As Integer = 0
            Do While Offset < Length
                Dim Count As Integer = fs.Read(Content, Offset, Length - Offset)
                ' If the file shrinks after Length is read, the unread tail of Content stays zero.
                If Count = 0 Then Exit Do
                Offset += Count
            Loop

            Dim oFT As New FileTransferWSProxy.FileTransferMgmtWS
            Dim oRequest As New FileTransferWSProxy.UploadFileRequest

            oRequest.WarehouseCode = oConfig.WarehouseCode
            oRequest.WarehousePassword = oConfig.WarehousePassword
            oRequest.SiteCode = SiteCode
            oRequest.SitePassword = oConfig.SitePassword
            ' Only the file name is sent, without its folder.
            oRequest.Filename = fi.Name
            oRequest.Content = Content
            oRequest.DestFolder = FileTransferWSProxy.DestFolderType.FromSite

            ' The endpoint comes from Config on each call, so a changed setting applies to the
            ' next upload.
            oFT.Url = oConfig.WSEndpoint

            Dim response As FileTransferWSProxy.UploadFileResponse = oFT.UploadFile(oRequest)
            If response Is Nothing Then
                Throw New Exception("Did not receive a response.  Check your internet connection and login information.")
            End If

            If response.Acknowledge = FileTransferWSProxy.AcknowledgeType.Failure Then
                Return False
            End If
            Return True

        Finally
            If fs Is Nothing = False Then
                fs.Close()
            End If
        End Try

    End Function
End Class
