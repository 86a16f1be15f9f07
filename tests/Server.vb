Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Serves the files of a temporary folder on 127.0.0.1 and keeps the paths asked for, in order.
''' Out is a second, empty folder for the downloads.
''' </summary>
Public Class Server
    Implements IDisposable

    ''' <summary>
    ''' A random folder under temp, so each server starts with its own files.
    ''' </summary>
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Ends in "/" so callers can append a file name; it lies under Root and is deleted with it.
    ''' </summary>
    Public ReadOnly Out As String = Path.Combine(Root, "out") & "/"
    Public ReadOnly Url As String
    Public ReadOnly Requests As New List(Of String)
    Private ReadOnly listener As New HttpListener

    Public Sub New(ParamArray files As String())
        Directory.CreateDirectory(Out)
        For Each f As String In files
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Root, f)))
            ' Each file holds its own relative path, so a saved copy shows which address it came
            ' from.
            File.WriteAllText(Path.Combine(Root, f), f)
        Next
        ' Port 0 lets the system pick a free port, which is released again for HttpListener to
        ' take.
        Dim t As New TcpListener(IPAddress.Loopback, 0)
        t.Start()
        Url = "http://127.0.0.1:" & CType(t.LocalEndpoint, IPEndPoint).Port & "/"
        t.Stop()
        listener.Prefixes.Add(Url)
        listener.Start()
        Dim th As New Thread(AddressOf Serve)
        th.IsBackground = True
        th.Start()
    End Sub

    Private Sub Serve()
        Do
            Dim c As HttpListenerContext
            Try
                ' Dispose closes the listener, which makes GetContext throw and ends the loop.
                c = listener.GetContext()
            Catch
                Exit Do
            End Try
            ' The path is unescaped and made relative to Root, so "a,b.pdf" or "9/n9_1.txt" are
            ' found under the names they were written with.
            Dim p As String = Uri.UnescapeDataString(c.Request.Url.AbsolutePath).TrimStart("/"c)
            SyncLock Requests
                Requests.Add(p)
            End SyncLock
            Dim f As String = Path.Combine(Root, p)
            ' An empty path would name Root itself, so it gets a 404 like any missing file.
            If p <> "" AndAlso File.Exists(f) Then
                Dim b As Byte() = File.ReadAllBytes(f)
                c.Response.OutputStream.Write(b, 0, b.Length)
            Else
                c.Response.StatusCode = 404
            End If
            c.Response.Close()
        Loop
    End Sub

    ''' <summary>The files that arrived in Out, sorted by name.</summary>
    Public Function Arrived() As String()
        Dim a As String() = Directory.GetFiles(Out).Select(Function(f) Path.GetFileName(f)).ToArray()
        ' Sorted in ordinal order, so "n11_1.txt" comes before "n9_1.txt", as the tests' expected
        ' arrays assume.
        Array.Sort(a, StringComparer.Ordinal)
        Return a
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
        Directory.Delete(Root, True)
    End Sub
End Class
