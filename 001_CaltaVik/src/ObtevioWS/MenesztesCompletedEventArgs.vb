' Carries the outcome of an asynchronous web-service call to its completion handlers, pairing the
' base class's error, cancellation and user state with the raw results array and exposing the
' first element as a typed result.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ObtevioWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MenesztesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CaltaVik.ObtevioWS.PdfEredmeny
            Get
                ' Throws if the call failed or was cancelled, so results is read only after a
                ' successful completion.
                Me.RaiseExceptionIfNecessary
                ' Only the first element is used.
                Return CType(Me.results(0),CaltaVik.ObtevioWS.PdfEredmeny)
            End Get
        End Property
    End Class
    
End Namespace
