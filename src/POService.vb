' Stands in for the web reference proxy Visual Studio generates from the central web service's
' WSDL (the service itself is replaced by stubs/PosService). Written by hand in the same shape.

Namespace POService

    ''' <summary>
    ''' SoapHttpClientProtocol reads the binding name and namespace from this attribute to shape
    ''' each request.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="PosServiceSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class PosService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            ' The endpoint comes from the url app setting and is read for each new proxy; every
            ' caller here makes a fresh proxy for each call.
            Me.Url = System.Configuration.ConfigurationManager.AppSettings("url")
        End Sub

        ''' <summary>
        ''' The SOAP action and namespaces must match the service's description; in literal, wrapped
        ''' style the method name wraps the request and each argument becomes a child element named
        ''' after its parameter, so renaming a parameter changes the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllProducts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAllProducts() As System.Data.DataSet
            ' Invoke takes the arguments in parameter order, none here, and returns the reply's
            ' values with the return value first, hence results(0).
            Dim results() As Object = Me.Invoke("GetAllProducts", New Object(-1) {})
            Return CType(results(0), System.Data.DataSet)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoginBranch", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function LoginBranch(ByVal BranchID As Integer, ByVal Password As String) As Boolean
            ' A fault from the service comes back as SoapException and a failed connection as
            ' WebException; LoginFailedOrder catches only the second.
            Dim results() As Object = Me.Invoke("LoginBranch", New Object() {BranchID, Password})
            Return CType(results(0), Boolean)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PlaceOrder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function PlaceOrder(ByVal BranchID As Integer, ByVal Password As String, ByVal ProductID As Long, ByVal UserName As String) As OrderInfoFromService
            ' PlaceOrderDialog shows a SoapException from this call as a refused order.
            Dim results() As Object = Me.Invoke("PlaceOrder", New Object() {BranchID, Password, ProductID, UserName})
            Return CType(results(0), OrderInfoFromService)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllFailedOrders", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAllFailedOrders(ByVal BranchID As Integer) As System.Data.DataSet
            ' The DataSet crosses as XML with its schema and is rebuilt on this side before the
            ' cast.
            Dim results() As Object = Me.Invoke("GetAllFailedOrders", New Object() {BranchID})
            Return CType(results(0), System.Data.DataSet)
        End Function

    End Class

    ''' <summary>
    ''' XmlSerializer fills each public field from the reply element of the same name, so the field
    ''' names are part of the wire format.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class OrderInfoFromService

        Public OrderID As Long
        Public OrderDateTime As DateTime
        ''' <summary>
        ''' Encrypted with Helper.EncryptData; Helper.DecryptData gives the plain value.
        ''' </summary>
        Public TopUpNumber As String
        Public TopUpPassword As String
        ''' <summary>
        ''' The branch's balance left after this order.
        ''' </summary>
        Public AccountBalance As Decimal
        Public UserName As String

    End Class

End Namespace
