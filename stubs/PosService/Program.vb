' Stands in for the central POS web service, which can't be had: a small SOAP 1.1 server on
' HttpListener that answers the four calls of POS.POService.PosService (src/POService.vb) from the
' seed data in PosServiceData.xml, and keeps orders and failed orders in memory while it runs.
' Start: mono PosService.exe <port> [data file]  (the data file defaults to the one beside it)
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Module Program

    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ServiceNamespace As String = "http://tempuri.org/"
    Private ReadOnly OrderFields As String() = {"OrderID", "OrderDateTime", "TopUpNumber", "TopUpPassword", "AccountBalance", "UserName"}

    Private data As New DataSet("PosServiceData")
    Private orders As New DataTable("Orders")
    Private failedOrders As New DataTable("FailedOrders")
    ' Order IDs go on rising across restarts, so they don't clash with orders the client stored.
    Private lastOrderID As Long = CLng((DateTime.UtcNow - New DateTime(2020, 1, 1)).TotalSeconds)
    Private generator As New Random

    Sub Main(ByVal args() As String)
        If args.Length < 1 Then
            Console.WriteLine("Usage: mono PosService.exe <port> [data file]")
            Environment.Exit(1)
        End If

        Dim product As DataTable = data.Tables.Add("Product")
        product.Columns.Add("PKProductID", GetType(Long))
        product.Columns.Add("ProductType", GetType(String))
        product.Columns.Add("ProductDescription", GetType(String))
        product.Columns.Add("RecommendedPrice", GetType(Decimal))
        Dim branch As DataTable = data.Tables.Add("Branch")
        branch.Columns.Add("BranchID", GetType(Integer))
        branch.Columns.Add("Password", GetType(String))
        branch.Columns.Add("AccountBalance", GetType(Decimal))
        data.ReadXml(If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PosServiceData.xml")), XmlReadMode.IgnoreSchema)

        orders.Columns.Add("OrderID", GetType(Long))
        orders.Columns.Add("BranchID", GetType(Integer))
        orders.Columns.Add("ProductID", GetType(Long))
        orders.Columns.Add("OrderDateTime", GetType(DateTime))
        orders.Columns.Add("TopUpNumber", GetType(String))
        orders.Columns.Add("TopUpPassword", GetType(String))
        orders.Columns.Add("AccountBalance", GetType(Decimal))
        orders.Columns.Add("UserName", GetType(String))

        failedOrders.Columns.Add("BranchID", GetType(Integer))
        failedOrders.Columns.Add("ProductType", GetType(String))
        failedOrders.Columns.Add("OrderDateTime", GetType(DateTime))
        failedOrders.Columns.Add("IPAddress", GetType(String))
        failedOrders.Columns.Add("Reason", GetType(String))
        failedOrders.Columns.Add("UserName", GetType(String))

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("PosService listening on http://127.0.0.1:" & args(0) & "/")
        ' Requests are answered one at a time on this thread, so each waits until the one before
        ' it has been answered, unlike ASP.NET, which serves requests concurrently.
        Do
            Answer(listener.GetContext())
        Loop
    End Sub

    ''' <summary>
    ''' Reads the request envelope and answers with the result, or with HTTP 500 and a SOAP fault
    ''' whose faultstring is the reason.
    ''' </summary>
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim reply As Byte()
        Try
            Dim request As New XmlDocument
            request.Load(context.Request.InputStream)
            Dim names As New XmlNamespaceManager(request.NameTable)
            names.AddNamespace("soap", SoapNamespace)
            ' The call is chosen by the name of the first element in the body, and the SOAPAction
            ' header is ignored; an ASP.NET web service picks the method from that header by
            ' default.
            Dim method As XmlElement = request.SelectSingleNode("/soap:Envelope/soap:Body/*", names)
            Dim result As Object = Invoke(method, context.Request.RemoteEndPoint.Address.ToString())
            reply = Envelope(Sub(w) WriteResult(w, method.LocalName, result))
            context.Response.StatusCode = 200
        Catch ex As Exception
            reply = Envelope(Sub(w)
                                 w.WriteStartElement("soap", "Fault", SoapNamespace)
                                 w.WriteElementString("faultcode", "soap:Server")
                                 w.WriteElementString("faultstring", ex.Message)
                                 w.WriteEndElement()
                             End Sub)
            context.Response.StatusCode = 500
        End Try
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = reply.Length
        context.Response.OutputStream.Write(reply, 0, reply.Length)
        context.Response.Close()
    End Sub

    Private Function Invoke(ByVal method As XmlElement, ByVal ipAddress As String) As Object
        Select Case method.LocalName
            Case "GetAllProducts"
                Return NewDataSet("Products", data.Tables("Product").Copy())
            Case "LoginBranch"
                Return FindBranch(Arg(method, "BranchID"), Arg(method, "Password")) IsNot Nothing
            Case "PlaceOrder"
                Return PlaceOrder(Arg(method, "BranchID"), Arg(method, "Password"), Arg(method, "ProductID"), Arg(method, "UserName"), ipAddress)
            Case "GetAllFailedOrders"
                Dim table As DataTable = failedOrders.Clone()
                For Each row As DataRow In failedOrders.Select("BranchID=" & CInt(Arg(method, "BranchID")))
                    table.ImportRow(row)
                Next
                Return NewDataSet("FailedOrders", table)
            Case Else
                Throw New Exception("Unknown method " & method.LocalName)
        End Select
    End Function

    Private Function PlaceOrder(ByVal branchID As Integer, ByVal password As String, ByVal productID As Long, ByVal userName As String, ByVal ipAddress As String) As DataRow
        Dim products As DataRow() = data.Tables("Product").Select("PKProductID=" & productID)
        Dim productType As String = ""
        If products.Length > 0 Then productType = products(0)("ProductType")
        Dim branch As DataRow = FindBranch(branchID, password)

        Dim reason As String = Nothing
        If branch Is Nothing Then
            reason = "Invalid branch ID or password"
        ElseIf products.Length = 0 Then
            reason = "Invalid product"
        ElseIf branch("AccountBalance") < products(0)("RecommendedPrice") Then
            reason = "Insufficient balance"
        End If
        If reason IsNot Nothing Then
            failedOrders.Rows.Add(branchID, productType, DateTime.Now, ipAddress, reason, userName)
            Throw New Exception(reason)
        End If

        branch("AccountBalance") = branch("AccountBalance") - products(0)("RecommendedPrice")
        lastOrderID += 1
        Dim topUpNumber As String = RandomText("123456789", 1) & RandomText("0123456789", 15)
        Dim topUpPassword As String = RandomText("ABCDEFGHJKLMNPQRSTUVWXYZ23456789", 8)
        Return orders.Rows.Add(lastOrderID, branchID, productID, DateTime.Now, Helper.EncryptData(topUpNumber), _
            Helper.EncryptData(topUpPassword), branch("AccountBalance"), userName)
    End Function

    ''' <summary>
    ''' Returns Nothing when the branch does not exist or the password does not match.
    ''' </summary>
    Private Function FindBranch(ByVal branchID As Integer, ByVal password As String) As DataRow
        For Each branch As DataRow In data.Tables("Branch").Select("BranchID=" & branchID)
            If branch("Password") = password Then Return branch
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The text of the named parameter element, or Nothing when the caller left it out.
    ''' </summary>
    Private Function Arg(ByVal method As XmlElement, ByVal name As String) As String
        Dim element As XmlElement = method.Item(name, ServiceNamespace)
        If element Is Nothing Then Return Nothing
        Return element.InnerText
    End Function

    Private Function NewDataSet(ByVal name As String, ByVal table As DataTable) As DataSet
        Dim ds As New DataSet(name)
        ds.Tables.Add(table)
        ds.AcceptChanges()
        Return ds
    End Function

    Private Function RandomText(ByVal characters As String, ByVal length As Integer) As String
        Dim text As New StringBuilder
        For i As Integer = 1 To length
            text.Append(characters(generator.Next(characters.Length)))
        Next
        Return text.ToString()
    End Function

    Private Function Envelope(ByVal writeBody As Action(Of XmlWriter)) As Byte()
        Dim stream As New MemoryStream
        Using w As XmlWriter = XmlWriter.Create(stream, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SoapNamespace)
            w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            w.WriteStartElement("soap", "Body", SoapNamespace)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return stream.ToArray()
    End Function

    ''' <summary>
    ''' Writes the response element as a .NET web service does: a data set as its schema followed
    ''' by a diffgram, an order as the fields of OrderInfoFromService.
    ''' </summary>
    Private Sub WriteResult(ByVal w As XmlWriter, ByVal method As String, ByVal result As Object)
        w.WriteStartElement(method & "Response", ServiceNamespace)
        w.WriteStartElement(method & "Result", ServiceNamespace)
        If TypeOf result Is DataSet Then
            CType(result, DataSet).WriteXmlSchema(w)
            CType(result, DataSet).WriteXml(w, XmlWriteMode.DiffGram)
        ElseIf TypeOf result Is DataRow Then
            For Each field As String In OrderFields
                w.WriteElementString(field, ServiceNamespace, ToXml(CType(result, DataRow)(field)))
            Next
        Else
            w.WriteString(ToXml(result))
        End If
        w.WriteEndElement()
        w.WriteEndElement()
    End Sub

    Private Function ToXml(ByVal value As Object) As String
        If TypeOf value Is DateTime Then Return XmlConvert.ToString(CDate(value), XmlDateTimeSerializationMode.Local)
        If TypeOf value Is Boolean Then Return XmlConvert.ToString(CBool(value))
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

End Module
