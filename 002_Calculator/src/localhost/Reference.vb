' Calls a remote SOAP web service for two operations, expression evaluation and statistics,
' through a client proxy class. Each operation has a blocking method and a Begin/End pair. An End
' call must receive the IAsyncResult that its matching Begin call returned. All calls go through
' the base class's Invoke machinery, and each result is read from the first slot of the returned
' object array. StatisticsResult holds the deserialized statistics reply.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace localhost
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/WebService/Service1")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            ' The constructor sets the default endpoint; callers can reassign Url before any call
            ' to reach a different server.
            Me.Url = "http://localhost/WebService/Service1.asmx"
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/WebService/Service1/CalculateEntry", RequestNamespace:="http://tempuri.org/WebService/Service1", ResponseNamespace:="http://tempuri.org/WebService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalculateEntry(ByVal InputExpression As String, ByVal AngMod As Boolean, ByVal RadMod As Boolean, ByVal InputLogBase As String, ByVal TxtDecimal As String, ByVal BaseMod As String) As String
            ' Invoke serializes these six values in array order against this method's parameter
            ' list, so reordering the array without reordering the parameters sends values under
            ' the wrong element names.
            Dim results() As Object = Me.Invoke("CalculateEntry", New Object() {InputExpression, AngMod, RadMod, InputLogBase, TxtDecimal, BaseMod})
            ' Slot zero of the results array holds the service's return value; the cast fails at
            ' run time if the reply carries another type.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginCalculateEntry(ByVal InputExpression As String, ByVal AngMod As Boolean, ByVal RadMod As Boolean, ByVal InputLogBase As String, ByVal TxtDecimal As String, ByVal BaseMod As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns without waiting; the callback runs when the reply arrives, and asyncState
            ' comes back on the IAsyncResult.
            Return Me.BeginInvoke("CalculateEntry", New Object() {InputExpression, AngMod, RadMod, InputLogBase, TxtDecimal, BaseMod}, callback, asyncState)
        End Function
        
        Public Function EndCalculateEntry(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke blocks until the reply is complete and rethrows any SOAP fault raised by
            ' the service.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/WebService/Service1/Statistics", RequestNamespace:="http://tempuri.org/WebService/Service1", ResponseNamespace:="http://tempuri.org/WebService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Statistics(ByVal InputString As String) As StatisticsResult
            Dim results() As Object = Me.Invoke("Statistics", New Object() {InputString})
            ' The reply element is deserialized into a new StatisticsResult, so the object is
            ' built on the client side.
            Return CType(results(0),StatisticsResult)
        End Function
        
        Public Function BeginStatistics(ByVal InputString As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Statistics", New Object() {InputString}, callback, asyncState)
        End Function
        
        Public Function EndStatistics(ByVal asyncResult As System.IAsyncResult) As StatisticsResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),StatisticsResult)
        End Function
    End Class
    
    ''' <summary>
    ''' This namespace must match the one the service uses; otherwise the reply's child elements do
    ''' not bind to the fields below.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/WebService/Service1")>  _
    Public Class StatisticsResult
        
        ''' <summary>
        ''' Every value arrives as a string, so callers must parse numbers themselves, and an
        ''' element absent from the reply leaves its field Nothing.
        ''' </summary>
        Public Xmean As String
        
        Public Xmod As String
        
        Public SumX As String
        
        Public SumX2 As String
        
        Public Sample As String
        
        Public Var As String
        
        Public StVar As String
        
        Public Max As String
        
        Public Min As String
        
        Public Mid As String
        
        Public StErr As String
        
        Public Div As String
    End Class
    
End Namespace
