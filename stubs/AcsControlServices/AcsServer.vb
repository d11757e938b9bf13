' Stand-in for the access-control web service (AcsControlServices/WebService.asmx), a server that
' can't be had. It speaks SOAP 1.1 (document/literal, wrapped, namespace http://tempuri.org/) on
' HttpListener at 127.0.0.1, answers from its data file and from what happened before (records,
' connection log), and serves its update folder by GET, also to a request for an absolute URL, so it
' can act as a proxy on 127.0.0.1.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports Newtonsoft.Json

Public Class AcsServer
    Private Shared ReadOnly Tns As XNamespace = "http://tempuri.org/"
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly listener As New HttpListener
    Private ReadOnly data As XElement
    Private ReadOnly updateFolder As String
    ''' <summary>
    ''' "code|branch" of each record made, in order.
    ''' </summary>
    Private ReadOnly records As New List(Of String)
    Private ReadOnly connectionLogs As New List(Of Dictionary(Of String, Object))
    Public ReadOnly BaseUrl As String

    Public Sub New(ByVal port As Integer, ByVal dataFile As String, ByVal updateFolder As String)
        data = XElement.Load(dataFile)
        Me.updateFolder = updateFolder
        BaseUrl = "http://127.0.0.1:" & port & "/AcsControlServices/"
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Sub Start()
        listener.Start()
        Dim worker As New Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    ''' <summary>
    ''' One request at a time, so the records and the log need no lock.
    ''' </summary>
    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch
                Return
            End Try
            Try
                Handle(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex)
                context.Response.StatusCode = 400
            Finally
                context.Response.Close()
            End Try
        End While
    End Sub

    Private Sub Handle(ByVal context As HttpListenerContext)
        Dim response As HttpListenerResponse = context.Response
        If context.Request.HttpMethod = "GET" Then
            Dim path As String = context.Request.Url.AbsolutePath
            Dim file As String = IO.Path.Combine(updateFolder, IO.Path.GetFileName(path))
            If path.StartsWith("/AcsControlServices/update/") AndAlso IO.File.Exists(file) Then
                Write(response, IO.File.ReadAllBytes(file))
            Else
                response.StatusCode = 404
            End If
            Return
        End If

        Dim operation As XElement
        Using reader As New StreamReader(context.Request.InputStream)
            operation = XElement.Parse(reader.ReadToEnd()).Element(Soap + "Body").Elements().First()
        End Using
        Dim args As New Dictionary(Of String, String)
        For Each arg As XElement In operation.Elements()
            args(arg.Name.LocalName) = arg.Value
        Next
        Dim name As String = operation.Name.LocalName
        Dim body As XElement
        Try
            Dim result As String = Answer(name, args)
            body = New XElement(Tns + (name & "Response"))
            If result IsNot Nothing Then body.Add(New XElement(Tns + (name & "Result"), result))
        Catch ex As ApplicationException
            ' A SOAP 1.1 fault with HTTP 500: the client raises a SoapException with this text.
            response.StatusCode = 500
            body = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
        End Try
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", body))
        response.ContentType = "text/xml; charset=utf-8"
        Write(response, Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & envelope.ToString(SaveOptions.DisableFormatting)))
    End Sub

    Private Shared Sub Write(ByVal response As HttpListenerResponse, ByVal bytes As Byte())
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>
    ''' The answer of one operation; a fault is an ApplicationException with the faultstring.
    ''' </summary>
    Private Function Answer(ByVal operation As String, ByVal args As Dictionary(Of String, String)) As String
        Select Case operation
            Case "login"
                Dim user As XElement = data.Elements("user").FirstOrDefault(Function(u) u.@name = args("uname") AndAlso u.@password = args("password"))
                If user Is Nothing OrElse Branch(args("branchId")) Is Nothing Then
                    Throw New ApplicationException("USR-010: usuario, clave o sucursal no validos")
                End If
                Log(operation, args)
                Return XmlConvert.ToString(DateTime.Now, XmlDateTimeSerializationMode.Unspecified)
            Case "logout"
                Log(operation, args)
                Return Nothing
            Case "createRecord"
                Dim person As XElement = data.Elements("person").FirstOrDefault(Function(p) p.@uid = args("pCode"))
                If person Is Nothing Then Throw New ApplicationException("No existe una persona registrada con el codigo " & args("pCode"))
                If Branch(args("pBranchId")) Is Nothing Then Throw New ApplicationException("No existe la sucursal " & args("pBranchId"))
                Dim key As String = person.@uid & "|" & args("pBranchId")
                ' The first record of a person at a branch is an entry, then exit and entry in turn.
                Dim movement As String = If(records.Where(Function(r) r = key).Count() Mod 2 = 0, "E", "S")
                records.Add(key)
                Return movement & "|" & person.@name & "|" & person.@type & "|" & DateTime.Now.ToString("hh:mm tt", CultureInfo.InvariantCulture)
            Case "getVmtnCitiesView1"
                Return List(data.Elements("city").Select(Function(c) Row("CIT_ID", CLng(c.@id), "CIT_NAME", c.@name)), args)
            Case "getVmtnBranchesView1"
                Return List(data.Elements("branch").Select(Function(b) Row("BRC_ID", CLng(b.@id), "BRC_CITY_ID", CLng(b.@city), "BRC_NAME", b.@name)), args)
            Case "VmtnPersonsView1"
                Return List(data.Elements("person").Select(Function(p) Row("PER_ID", CLng(p.@id), "PER_UID", p.@uid, "PER_NAME", p.@name)), args)
            Case "getTrecConnectionLogsView1"
                Return List(connectionLogs, args)
            Case "getRepositoryURL"
                Return BaseUrl & "update/"
            Case Else
                Throw New ApplicationException("Operacion desconocida: " & operation)
        End Select
    End Function

    Private Function Branch(ByVal id As String) As XElement
        Return data.Elements("branch").FirstOrDefault(Function(b) b.@id = id)
    End Function

    Private Sub Log(ByVal action As String, ByVal args As Dictionary(Of String, String))
        connectionLogs.Add(Row("CLG_ID", CLng(connectionLogs.Count + 1), "CLG_ACTION", action, "CLG_USERNAME", args("uname"),
                               "CLG_BRANCH_ID", CLng(args("branchId")), "CLG_TERMINAL_UID", args("terminalUid"),
                               "CLG_APP_VERSION", args("appVersion"), "CLG_DATE", DateTime.Now))
    End Sub

    Private Shared Function Row(ByVal ParamArray pairs As Object()) As Dictionary(Of String, Object)
        Dim result As New Dictionary(Of String, Object)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            result.Add(CStr(pairs(i)), pairs(i + 1))
        Next
        Return result
    End Function

    ''' <summary>
    ''' At most Take rows as a JSON array, ordered by the first column (the id) when SortExpression
    ''' is empty, else by the column it names, descending when it ends in DESC.
    ''' </summary>
    Private Shared Function List(ByVal rows As IEnumerable(Of Dictionary(Of String, Object)), ByVal args As Dictionary(Of String, String)) As String
        Dim sort As String = Nothing
        args.TryGetValue("SortExpression", sort)
        Dim parts As String() = If(sort, "").Trim().Split(" "c)
        Dim ordered As IEnumerable(Of Dictionary(Of String, Object)) = rows
        If rows.Any() Then
            Dim column As String = If(parts(0) = "", rows.First().Keys.First(), parts(0))
            If parts.Last().ToUpperInvariant() = "DESC" Then
                ordered = rows.OrderByDescending(Function(r) r(column))
            Else
                ordered = rows.OrderBy(Function(r) r(column))
            End If
        End If
        Return JsonConvert.SerializeObject(ordered.Take(CInt(args("Take"))))
    End Function
End Class
