' Stand-in for the outside servers the program reads, on port 80 of this machine (stubs/env maps
' their names to 127.0.0.1 and starts it with the stubs folder as its argument):
' - www.cbr.ru, the central bank: /scripts/XML_daily.asp?date_req=<date> answers in the XML_daily
'   format the rates of that date from stubs/rates.csv, those of the latest earlier date where it has
'   none, and an error (400) for a date it cannot read or one before the table's first;
' - updates.example, the update server: serves the files below stubs/updates.example by their path
'   (404 where there is none), less the lines of a .txt file that start with "#": those are notes,
'   and /updates/CalcExcess-upd.exe, the installer's stand-in (stubs/installer) built beside this.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text

Module Server
    Dim stubs As String
    Dim ru As New CultureInfo("ru-RU")

    Sub Main(args() As String)
        stubs = args(0)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://www.cbr.ru/")
        listener.Prefixes.Add("http://updates.example/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim body As Byte()
            Try
                body = Answer(context.Request)
            Catch ex As IOException
                context.Response.StatusCode = 404
                body = Encoding.UTF8.GetBytes("Not found")
            Catch ex As Exception
                context.Response.StatusCode = 400
                body = Encoding.UTF8.GetBytes("Error in parameters")
            End Try
            ' A client that gave up before the answer (a window closed during a download) must not
            ' stop the server for the next ones.
            Try
                context.Response.ContentLength64 = body.Length
                context.Response.OutputStream.Write(body, 0, body.Length)
                context.Response.Close()
            Catch ex As Exception
            End Try
        Loop
    End Sub

    Function Answer(request As HttpListenerRequest) As Byte()
        If request.Url.AbsolutePath = "/scripts/XML_daily.asp" Then Return Encoding.UTF8.GetBytes(Rates(request.QueryString("date_req")))
        If request.Url.AbsolutePath = "/updates/CalcExcess-upd.exe" Then Return IO.File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CalcExcess-upd.exe"))
        Dim file = Path.Combine(stubs, request.Url.Host + request.Url.AbsolutePath)
        If file.EndsWith(".txt") Then Return Encoding.UTF8.GetBytes(String.Join(vbLf, Lines(file)))
        Return IO.File.ReadAllBytes(file)
    End Function

    ''' <summary>The rates of the latest date of the table not after the date asked (today when none is asked).</summary>
    Function Rates(asked As String) As String
        Dim day = If(asked Is Nothing, Date.Today, Date.Parse(asked, ru))
        Dim table = Lines(Path.Combine(stubs, "rates.csv"))
        Dim dates = table(0).Split(";"c)
        Dim col = -1
        For c = 4 To dates.Length - 1
            If Date.Parse(dates(c), ru) <= day Then col = c
        Next
        Dim xml As New StringBuilder("<?xml version=""1.0"" encoding=""utf-8""?><ValCurs Date=""" & dates(col) & """ name=""Foreign Currency Market"">")
        For Each row In table.Skip(1)
            Dim f = row.Split(";"c)
            xml.Append("<Valute><NumCode>" & f(0) & "</NumCode><CharCode>" & f(1) & "</CharCode><Nominal>" & f(2) & "</Nominal><Name>" & f(3) & "</Name><Value>" & f(col) & "</Value></Valute>")
        Next
        Return xml.Append("</ValCurs>").ToString()
    End Function

    Function Lines(file As String) As String()
        Return IO.File.ReadAllLines(file).Where(Function(l) Not l.StartsWith("#")).ToArray()
    End Function
End Module
