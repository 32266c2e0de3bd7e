' A small working replacement for the geocoding web API http://www.geocoding.jp/api/, listening on
' 127.0.0.1 only, on the port that its argument gives. It answers GET /api/?q=NAME, also in the proxy
' form where the request line holds the whole URL, from the places listed in places.txt beside it.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Web

Public Module GeocodingServer
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Serve(listener)
    End Sub

    ''' <summary>Answers the requests on the listener one at a time, until the process ends.</summary>
    Public Sub Serve(listener As TcpListener)
        Dim places = File.ReadAllLines(Path.Combine(AppContext.BaseDirectory, "places.txt")).
            Select(Function(line) line.Split(vbTab)).ToDictionary(Function(fields) fields(0))
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Dim reader As New StreamReader(stream)
                Dim requestLine = reader.ReadLine().Split(" "c)
                While reader.ReadLine() <> ""
                End While
                Dim url As New Uri(New Uri("http://127.0.0.1/"), requestLine(1))
                Dim status = "200 OK", body As String
                If requestLine(0) <> "GET" OrElse url.AbsolutePath <> "/api/" Then
                    status = "404 Not Found"
                    body = "<result><error>no such service</error></result>"
                Else
                    body = Geocode(If(HttpUtility.ParseQueryString(url.Query)("q"), "").Trim(), places).ToString()
                End If
                Dim content = Encoding.UTF8.GetBytes(body)
                stream.Write(Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
                    "Content-Type: text/xml; charset=utf-8" & vbCrLf &
                    "Content-Length: " & content.Length & vbCrLf &
                    "Connection: close" & vbCrLf & vbCrLf))
                stream.Write(content)
            End Using
        Loop
    End Sub

    Private Function Geocode(address As String, places As Dictionary(Of String, String())) As XElement
        Dim place As String() = Nothing
        If Not places.TryGetValue(address, place) Then
            Return <result><error>no place is listed as <%= address %></error></result>
        End If
        Return <result>
                   <address><%= address %></address>
                   <coordinate><lat><%= place(1) %></lat><lng><%= place(2) %></lng></coordinate>
               </result>
    End Function
End Module
