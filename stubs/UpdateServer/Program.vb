' Stand-in for the vendor's software-update server for Synora. It serves the update file that
' Start.CheckFWVersion reads (the UpdateAddress setting): an XML document whose inner text is
' "version@download address". Every path gets that document, except the download address's own
' path, which gets a short text so that following the link does not fail. HTTP on 127.0.0.1 only.
'
' Usage: mono UpdateServerStub.exe port version [download address]
'   port      e.g. 8080
'   version   the version to offer, e.g. 1.0.0.0 (Synora compares it with its own assembly
'             version, so the same four parts report "up to date" and a higher one offers the
'             download); it is served as given, so a malformed one tests the error message
'   download  default http://127.0.0.1:port/download/Synora-version.zip; must not contain "@"
Imports System.Net
Imports System.Security
Imports System.Text

Module Program

    Sub Main(args As String())
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) OrElse port < 1 OrElse port > 65535 Then
            Console.Error.WriteLine("Usage: mono UpdateServerStub.exe port version [download address]")
            Environment.Exit(2)
        End If
        Dim version As String = args(1)
        Dim download As String = If(args.Length > 2, args(2), "http://127.0.0.1:" & port & "/download/Synora-" & version & ".zip")
        If version.Contains("@") OrElse download.Contains("@") Then
            Console.Error.WriteLine("The version and the download address must not contain ""@"", which separates them.")
            Environment.Exit(2)
        End If
        Dim parsed As Version = Nothing
        If Not System.Version.TryParse(version, parsed) Then
            Console.WriteLine("Note: """ & version & """ is not a version Synora can parse; it will report the check as failed.")
        End If

        Dim utf8 As New UTF8Encoding(False)
        Dim document As Byte() = utf8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf &
            "<Synora>" & SecurityElement.Escape(version & "@" & download) & "</Synora>" & vbCrLf)
        Dim downloadPath As String = Nothing
        Dim downloadUri As Uri = Nothing
        If Uri.TryCreate(download, UriKind.Absolute, downloadUri) AndAlso downloadUri.IsLoopback AndAlso downloadUri.Port = port Then
            downloadPath = downloadUri.AbsolutePath
        End If

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Update server stand-in on http://127.0.0.1:" & port & "/ serving " & version & "@" & download)

        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim path As String = context.Request.Url.AbsolutePath
            Dim body As Byte() = document
            context.Response.ContentType = "text/xml; charset=utf-8"
            If path = downloadPath Then
                body = utf8.GetBytes("Synora " & version & " (stand-in download)" & vbCrLf)
                context.Response.ContentType = "text/plain; charset=utf-8"
            End If
            context.Response.ContentLength64 = body.Length
            context.Response.OutputStream.Write(body, 0, body.Length)
            Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & context.Request.HttpMethod & " " & path & " -> " & context.Response.ContentType)
            context.Response.Close()
        Loop
    End Sub

End Module
