' Sends calculator expressions and statistics requests to a remote SOAP web service over HTTP and
' returns its answers. Service1 builds on the framework's SOAP client, which turns each call's
' arguments into a document/literal wrapped request and parses the reply back into objects. Each
' operation has a blocking call and a Begin/End pair, and End must receive the IAsyncResult from
' the matching Begin. Statistics replies are deserialized into StatisticsResult, whose values all
' arrive as strings.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Declares the SOAP binding for the operations below, and its namespace is the same one each
''' method attribute uses for requests and responses.
''' </summary>
<System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/WebService/Service1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Service1
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        ' The default endpoint is a service on the local machine, and callers can set Url before a
        ' call to reach another host.
        Me.Url = "http://localhost/WebService/Service1.asmx"
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/WebService/Service1/CalculateEntry", RequestNamespace:="http://tempuri.org/WebService/Service1", ResponseNamespace:="http://tempuri.org/WebService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CalculateEntry(ByVal InputExpression As String, ByVal AngMod As Boolean, ByVal RadMod As Boolean, ByVal InputLogBase As String, ByVal TxtDecimal As String, ByVal BaseMod As String) As String
        ' Invoke sends the arguments in this order as the request's child elements and blocks
        ' until the reply arrives, and a SOAP fault is raised as an exception instead of returning
        ' a result.
        Dim results() As Object = Me.Invoke("CalculateEntry", New Object() {InputExpression, AngMod, RadMod, InputLogBase, TxtDecimal, BaseMod})
        ' The wrapped response holds a single return value, so element 0 is the calculated text.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Function BeginCalculateEntry(ByVal InputExpression As String, ByVal AngMod As Boolean, ByVal RadMod As Boolean, ByVal InputLogBase As String, ByVal TxtDecimal As String, ByVal BaseMod As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same request without blocking, runs callback when the reply arrives and
        ' passes asyncState back through the IAsyncResult.
        Return Me.BeginInvoke("CalculateEntry", New Object() {InputExpression, AngMod, RadMod, InputLogBase, TxtDecimal, BaseMod}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndCalculateEntry(ByVal asyncResult As System.IAsyncResult) As String
        ' EndInvoke waits if the call has not finished and rethrows any error raised during the
        ' exchange.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/WebService/Service1/Statistics", RequestNamespace:="http://tempuri.org/WebService/Service1", ResponseNamespace:="http://tempuri.org/WebService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Statistics(ByVal InputString As String) As StatisticsResult
        Dim results() As Object = Me.Invoke("Statistics", New Object() {InputString})
        ' The XML serializer builds element 0 as a StatisticsResult, matching elements by the
        ' namespace declared on that type.
        Return CType(results(0),StatisticsResult)
    End Function
    
    '''<remarks/>
    Public Function BeginStatistics(ByVal InputString As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("Statistics", New Object() {InputString}, callback, asyncState)
    End Function
    
    '''<remarks/>
    Public Function EndStatistics(ByVal asyncResult As System.IAsyncResult) As StatisticsResult
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),StatisticsResult)
    End Function
End Class

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/WebService/Service1")>  _
Public Class StatisticsResult
    
    '''<remarks/>
    Public Xmean As String
    
    '''<remarks/>
    Public Xmod As String
    
    '''<remarks/>
    Public SumX As String
    
    '''<remarks/>
    Public SumX2 As String
    
    '''<remarks/>
    Public Sample As String
    
    '''<remarks/>
    Public Var As String
    
    '''<remarks/>
    Public StVar As String
    
    '''<remarks/>
    Public Max As String
    
    '''<remarks/>
    Public Min As String
    
    '''<remarks/>
    Public Mid As String
    
    '''<remarks/>
    Public StErr As String
    
    '''<remarks/>
    Public Div As String
End Class
