' Calls a remote SOAP service over HTTP through a proxy class built on SoapHttpClientProtocol,
' which exposes eleven remote operations. Each operation comes in three call styles: a blocking
' method that goes through Invoke, a Begin/End pair over BeginInvoke and EndInvoke, and a pair of
' Async overloads that go through InvokeAsync and report back by raising a Completed event from a
' private callback. The async style keeps one callback delegate per operation, created on first
' use and reused for later calls. Url and UseDefaultCredentials are shadowed so that default
' credentials turned on for a localhost endpoint are turned off again when the URL moves
' elsewhere, unless a caller set them explicitly.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ObtevioWS
    
    ''' <summary>
    ''' The four SoapInclude entries register those types with the XML serializer, so their values
    ''' can be written and read inside SOAP-encoded messages even where a declared parameter or
    ''' member type does not name them. DebuggerStepThrough makes the debugger step over these
    ''' members. The SoapRpcMethod attributes below belong to the binding named in
    ''' WebServiceBinding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TModRec)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TAlapRec)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBiztositott)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(NBiztositott)),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="IObtevioUtasbinding", [Namespace]:="http://tempuri.org/")>  _
    Public Class IObtevioUtasservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the completion delegate for ElozetesAsync. It starts as Nothing and is created on
        ''' the first async call, then reused. The other OperationCompleted fields below do the same
        ''' job for their own operations.
        ''' </summary>
        Private ElozetesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KotvenyesitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NetAjanlatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NetBiztositottOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TesztOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Modozatok_LetoltesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AlModozat_LetoltesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Igazolvany_LetoltesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SzerzTipus_LetoltesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AjanlatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MenesztesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen UseDefaultCredentials, or when the constructor starts on
        ''' a non-local URL. While it is False, the Url setter may switch default credentials back
        ''' off. The property setter and the constructor are the only places that write it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Points the proxy at its default endpoint and decides whether default credentials were
        ''' set automatically or by a deliberate choice.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowing Url setter, not straight to the base property. The
            ' default address carries no port, so Uri reports 80 for http. That is below 1024, so
            ' the local check on the next line returns False.
            Me.Url = "http://travel-service.example/cgi-bin/ObtevioUtasWs/soap/IObtevioUtas"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter marks the flag True. The next line must come after it to
                ' reset the flag to False, which records that the credentials were set
                ' automatically. If the two lines were swapped, the flag would stay True and a
                ' later move to a remote URL would keep default credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' On a non-local start the credentials count as explicitly chosen, so the Url
                ' setter never clears them automatically.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows is not Overrides. Code that holds this object through a SoapHttpClientProtocol
        ''' or base-class reference calls the base Url directly and skips the credential logic
        ''' below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' URL is local, nobody set credentials explicitly, and the new URL is not local.
                ' Example: the current URL is localhost on port 8080, the flag is False, and the
                ' new URL is localhost on port 80. Port 80 fails the port test, so the credentials
                ' become False. A move from one localhost URL at port 1024 or above to another
                ' keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the explicit flag stays False. A later
                    ' move back to localhost does not turn default credentials on again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The value is stored after the comparison, because the first condition has to
                ' test the old base URL.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, including False, marks the choice as explicit. After that, Url changes
        ''' never alter the credentials.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Eleven events, one per remote operation. They are raised only for calls started through
        ''' the matching Async overloads, never for the blocking or Begin/End styles.
        ''' </summary>
        Public Event ElozetesCompleted As ElozetesCompletedEventHandler
        
        Public Event KotvenyesitCompleted As KotvenyesitCompletedEventHandler
        
        Public Event NetAjanlatCompleted As NetAjanlatCompletedEventHandler
        
        Public Event NetBiztositottCompleted As NetBiztositottCompletedEventHandler
        
        Public Event TesztCompleted As TesztCompletedEventHandler
        
        Public Event Modozatok_LetoltesCompleted As Modozatok_LetoltesCompletedEventHandler
        
        Public Event AlModozat_LetoltesCompleted As AlModozat_LetoltesCompletedEventHandler
        
        Public Event Igazolvany_LetoltesCompleted As Igazolvany_LetoltesCompletedEventHandler
        
        Public Event SzerzTipus_LetoltesCompleted As SzerzTipus_LetoltesCompletedEventHandler
        
        Public Event AjanlatCompleted As AjanlatCompletedEventHandler
        
        Public Event MenesztesCompleted As MenesztesCompletedEventHandler
        
        ''' <summary>
        ''' The first argument of SoapRpcMethod sets the SOAPAction sent with the request, and the
        ''' namespaces wrap the RPC-encoded request and response elements. SoapElement("return") on
        ''' the result tells the serializer that the response part named return carries the value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#Elozetes", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function Elozetes(ByVal Bemenet As TBemenet) As <System.Xml.Serialization.SoapElementAttribute("return")> Eredmeny
            ' Invoke finds the method's SOAP metadata by the name string, so that string must
            ' match this method's name. Renaming the method alone breaks the call. The object
            ' array holds the parameters in declaration order.
            Dim results() As Object = Me.Invoke("Elozetes", New Object() {Bemenet})
            ' Element 0 of the results holds the return value. If the response carries no value,
            ' this yields Nothing. A value of another type makes CType throw InvalidCastException.
            Return CType(results(0),Eredmeny)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The returned IAsyncResult must be passed to
        ''' EndElozetes to get the result or the fault.
        ''' </summary>
        Public Function BeginElozetes(ByVal Bemenet As TBemenet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Elozetes", New Object() {Bemenet}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call started by BeginElozetes finishes. A SOAP fault or transport error
        ''' from that call is thrown here rather than in the Begin call.
        ''' </summary>
        Public Function EndElozetes(ByVal asyncResult As System.IAsyncResult) As Eredmeny
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Eredmeny)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be told apart from others with the same
        ''' state in the Completed event or in CancelAsync.
        ''' </summary>
        Public Overloads Sub ElozetesAsync(ByVal Bemenet As TBemenet)
            Me.ElozetesAsync(Bemenet, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels with the call to the Completed event and is the key CancelAsync uses.
        ''' Concurrent calls that need to be cancelled one by one each need their own distinct
        ''' non-Nothing state.
        ''' </summary>
        Public Overloads Sub ElozetesAsync(ByVal Bemenet As TBemenet, ByVal userState As Object)
            ' The delegate is built once per proxy instance and reused, which avoids a new
            ' allocation on every call.
            If (Me.ElozetesOperationCompleted Is Nothing) Then
                Me.ElozetesOperationCompleted = AddressOf Me.OnElozetesOperationCompleted
            End If
            Me.InvokeAsync("Elozetes", New Object() {Bemenet}, Me.ElozetesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that InvokeAsync produces and turns it into the
        ''' typed event arguments for subscribers.
        ''' </summary>
        Private Sub OnElozetesOperationCompleted(ByVal arg As Object)
            ' ElozetesCompletedEvent is the hidden delegate field Visual Basic creates for the
            ' event. When there are no subscribers, the results are discarded without building
            ' event arguments, and any error from the call goes unseen.
            If (Not (Me.ElozetesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. Subscribers
                ' must check Error and Cancelled before reading a result.
                RaiseEvent ElozetesCompleted(Me, New ElozetesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as Elozetes and takes the same TBemenet input, but the response
        ''' is read as a PdfEredmeny.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#Kotvenyesit", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function Kotvenyesit(ByVal Bemenet As TBemenet) As <System.Xml.Serialization.SoapElementAttribute("return")> PdfEredmeny
            ' The name string must match the method name for Invoke to find the SOAP metadata.
            Dim results() As Object = Me.Invoke("Kotvenyesit", New Object() {Bemenet})
            Return CType(results(0),PdfEredmeny)
        End Function
        
        Public Function BeginKotvenyesit(ByVal Bemenet As TBemenet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Kotvenyesit", New Object() {Bemenet}, callback, asyncState)
        End Function
        
        Public Function EndKotvenyesit(ByVal asyncResult As System.IAsyncResult) As PdfEredmeny
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),PdfEredmeny)
        End Function
        
        Public Overloads Sub KotvenyesitAsync(ByVal Bemenet As TBemenet)
            Me.KotvenyesitAsync(Bemenet, Nothing)
        End Sub
        
        Public Overloads Sub KotvenyesitAsync(ByVal Bemenet As TBemenet, ByVal userState As Object)
            If (Me.KotvenyesitOperationCompleted Is Nothing) Then
                Me.KotvenyesitOperationCompleted = AddressOf Me.OnKotvenyesitOperationCompleted
            End If
            Me.InvokeAsync("Kotvenyesit", New Object() {Bemenet}, Me.KotvenyesitOperationCompleted, userState)
        End Sub
        
        Private Sub OnKotvenyesitOperationCompleted(ByVal arg As Object)
            If (Not (Me.KotvenyesitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent KotvenyesitCompleted(Me, New KotvenyesitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an NBemenet and returns a plain string. A response with no return value comes back
        ''' as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#NetAjanlat", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function NetAjanlat(ByVal Bemenet As NBemenet) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("NetAjanlat", New Object() {Bemenet})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginNetAjanlat(ByVal Bemenet As NBemenet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("NetAjanlat", New Object() {Bemenet}, callback, asyncState)
        End Function
        
        Public Function EndNetAjanlat(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NetAjanlatAsync(ByVal Bemenet As NBemenet)
            Me.NetAjanlatAsync(Bemenet, Nothing)
        End Sub
        
        Public Overloads Sub NetAjanlatAsync(ByVal Bemenet As NBemenet, ByVal userState As Object)
            If (Me.NetAjanlatOperationCompleted Is Nothing) Then
                Me.NetAjanlatOperationCompleted = AddressOf Me.OnNetAjanlatOperationCompleted
            End If
            Me.InvokeAsync("NetAjanlat", New Object() {Bemenet}, Me.NetAjanlatOperationCompleted, userState)
        End Sub
        
        Private Sub OnNetAjanlatOperationCompleted(ByVal arg As Object)
            If (Not (Me.NetAjanlatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NetAjanlatCompleted(Me, New NetAjanlatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a single Integer. It is boxed into the object array and encoded as the BiztKulcs
        ''' part of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#NetBiztositott", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function NetBiztositott(ByVal BiztKulcs As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("NetBiztositott", New Object() {BiztKulcs})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginNetBiztositott(ByVal BiztKulcs As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("NetBiztositott", New Object() {BiztKulcs}, callback, asyncState)
        End Function
        
        Public Function EndNetBiztositott(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NetBiztositottAsync(ByVal BiztKulcs As Integer)
            Me.NetBiztositottAsync(BiztKulcs, Nothing)
        End Sub
        
        Public Overloads Sub NetBiztositottAsync(ByVal BiztKulcs As Integer, ByVal userState As Object)
            If (Me.NetBiztositottOperationCompleted Is Nothing) Then
                Me.NetBiztositottOperationCompleted = AddressOf Me.OnNetBiztositottOperationCompleted
            End If
            Me.InvokeAsync("NetBiztositott", New Object() {BiztKulcs}, Me.NetBiztositottOperationCompleted, userState)
        End Sub
        
        Private Sub OnNetBiztositottOperationCompleted(ByVal arg As Object)
            ' Like the other callbacks, this one does nothing when no handler is attached to
            ' NetBiztositottCompleted.
            If (Not (Me.NetBiztositottCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NetBiztositottCompleted(Me, New NetBiztositottCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns a string, so the request carries only the operation
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#Teszt", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function Teszt() As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' New Object(-1) {} has an upper bound of -1, which makes it an empty array with zero
            ' elements. Invoke then sends no parameters.
            Dim results() As Object = Me.Invoke("Teszt", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginTeszt(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Teszt", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndTeszt(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TesztAsync()
            Me.TesztAsync(Nothing)
        End Sub
        
        Public Overloads Sub TesztAsync(ByVal userState As Object)
            If (Me.TesztOperationCompleted Is Nothing) Then
                Me.TesztOperationCompleted = AddressOf Me.OnTesztOperationCompleted
            End If
            Me.InvokeAsync("Teszt", New Object(-1) {}, Me.TesztOperationCompleted, userState)
        End Sub
        
        Private Sub OnTesztOperationCompleted(ByVal arg As Object)
            If (Not (Me.TesztCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TesztCompleted(Me, New TesztCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array of TModRec. The SoapInclude entry on the class lets the serializer
        ''' recognise the element type inside the encoded array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#Modozatok_Letoltes", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function Modozatok_Letoltes() As <System.Xml.Serialization.SoapElementAttribute("return")> TModRec()
            Dim results() As Object = Me.Invoke("Modozatok_Letoltes", New Object(-1) {})
            ' The cast to TModRec() succeeds only if the serializer produced an array of that
            ' exact element type. A missing result gives Nothing, not an empty array.
            Return CType(results(0),TModRec())
        End Function
        
        Public Function BeginModozatok_Letoltes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Modozatok_Letoltes", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndModozatok_Letoltes(ByVal asyncResult As System.IAsyncResult) As TModRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TModRec())
        End Function
        
        Public Overloads Sub Modozatok_LetoltesAsync()
            Me.Modozatok_LetoltesAsync(Nothing)
        End Sub
        
        Public Overloads Sub Modozatok_LetoltesAsync(ByVal userState As Object)
            If (Me.Modozatok_LetoltesOperationCompleted Is Nothing) Then
                Me.Modozatok_LetoltesOperationCompleted = AddressOf Me.OnModozatok_LetoltesOperationCompleted
            End If
            Me.InvokeAsync("Modozatok_Letoltes", New Object(-1) {}, Me.Modozatok_LetoltesOperationCompleted, userState)
        End Sub
        
        Private Sub OnModozatok_LetoltesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Modozatok_LetoltesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Modozatok_LetoltesCompleted(Me, New Modozatok_LetoltesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same shape as Modozatok_Letoltes: no input and a TModRec array back, under its
        ''' own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#AlModozat_Letoltes", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function AlModozat_Letoltes() As <System.Xml.Serialization.SoapElementAttribute("return")> TModRec()
            Dim results() As Object = Me.Invoke("AlModozat_Letoltes", New Object(-1) {})
            Return CType(results(0),TModRec())
        End Function
        
        Public Function BeginAlModozat_Letoltes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AlModozat_Letoltes", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndAlModozat_Letoltes(ByVal asyncResult As System.IAsyncResult) As TModRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TModRec())
        End Function
        
        Public Overloads Sub AlModozat_LetoltesAsync()
            Me.AlModozat_LetoltesAsync(Nothing)
        End Sub
        
        Public Overloads Sub AlModozat_LetoltesAsync(ByVal userState As Object)
            If (Me.AlModozat_LetoltesOperationCompleted Is Nothing) Then
                Me.AlModozat_LetoltesOperationCompleted = AddressOf Me.OnAlModozat_LetoltesOperationCompleted
            End If
            Me.InvokeAsync("AlModozat_Letoltes", New Object(-1) {}, Me.AlModozat_LetoltesOperationCompleted, userState)
        End Sub
        
        Private Sub OnAlModozat_LetoltesOperationCompleted(ByVal arg As Object)
            If (Not (Me.AlModozat_LetoltesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AlModozat_LetoltesCompleted(Me, New AlModozat_LetoltesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Also returns a TModRec array with no input, so callers need the operation name to tell
        ''' these results apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#Igazolvany_Letoltes", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function Igazolvany_Letoltes() As <System.Xml.Serialization.SoapElementAttribute("return")> TModRec()
            Dim results() As Object = Me.Invoke("Igazolvany_Letoltes", New Object(-1) {})
            Return CType(results(0),TModRec())
        End Function
        
        Public Function BeginIgazolvany_Letoltes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Igazolvany_Letoltes", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndIgazolvany_Letoltes(ByVal asyncResult As System.IAsyncResult) As TModRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TModRec())
        End Function
        
        Public Overloads Sub Igazolvany_LetoltesAsync()
            Me.Igazolvany_LetoltesAsync(Nothing)
        End Sub
        
        Public Overloads Sub Igazolvany_LetoltesAsync(ByVal userState As Object)
            If (Me.Igazolvany_LetoltesOperationCompleted Is Nothing) Then
                Me.Igazolvany_LetoltesOperationCompleted = AddressOf Me.OnIgazolvany_LetoltesOperationCompleted
            End If
            Me.InvokeAsync("Igazolvany_Letoltes", New Object(-1) {}, Me.Igazolvany_LetoltesOperationCompleted, userState)
        End Sub
        
        Private Sub OnIgazolvany_LetoltesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Igazolvany_LetoltesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Igazolvany_LetoltesCompleted(Me, New Igazolvany_LetoltesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array of TAlapRec. That type is also registered by SoapInclude on the class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#SzerzTipus_Letoltes", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function SzerzTipus_Letoltes() As <System.Xml.Serialization.SoapElementAttribute("return")> TAlapRec()
            Dim results() As Object = Me.Invoke("SzerzTipus_Letoltes", New Object(-1) {})
            Return CType(results(0),TAlapRec())
        End Function
        
        Public Function BeginSzerzTipus_Letoltes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SzerzTipus_Letoltes", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndSzerzTipus_Letoltes(ByVal asyncResult As System.IAsyncResult) As TAlapRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TAlapRec())
        End Function
        
        Public Overloads Sub SzerzTipus_LetoltesAsync()
            Me.SzerzTipus_LetoltesAsync(Nothing)
        End Sub
        
        Public Overloads Sub SzerzTipus_LetoltesAsync(ByVal userState As Object)
            If (Me.SzerzTipus_LetoltesOperationCompleted Is Nothing) Then
                Me.SzerzTipus_LetoltesOperationCompleted = AddressOf Me.OnSzerzTipus_LetoltesOperationCompleted
            End If
            Me.InvokeAsync("SzerzTipus_Letoltes", New Object(-1) {}, Me.SzerzTipus_LetoltesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSzerzTipus_LetoltesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SzerzTipus_LetoltesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SzerzTipus_LetoltesCompleted(Me, New SzerzTipus_LetoltesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a TAdatok and reads the result as a TBefogadas.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#Ajanlat", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function Ajanlat(ByVal Adatok As TAdatok) As <System.Xml.Serialization.SoapElementAttribute("return")> TBefogadas
            ' The single argument is wrapped in a one-element array, so it travels as the Adatok
            ' part of the request.
            Dim results() As Object = Me.Invoke("Ajanlat", New Object() {Adatok})
            Return CType(results(0),TBefogadas)
        End Function
        
        Public Function BeginAjanlat(ByVal Adatok As TAdatok, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Ajanlat", New Object() {Adatok}, callback, asyncState)
        End Function
        
        Public Function EndAjanlat(ByVal asyncResult As System.IAsyncResult) As TBefogadas
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TBefogadas)
        End Function
        
        Public Overloads Sub AjanlatAsync(ByVal Adatok As TAdatok)
            Me.AjanlatAsync(Adatok, Nothing)
        End Sub
        
        Public Overloads Sub AjanlatAsync(ByVal Adatok As TAdatok, ByVal userState As Object)
            If (Me.AjanlatOperationCompleted Is Nothing) Then
                Me.AjanlatOperationCompleted = AddressOf Me.OnAjanlatOperationCompleted
            End If
            Me.InvokeAsync("Ajanlat", New Object() {Adatok}, Me.AjanlatOperationCompleted, userState)
        End Sub
        
        Private Sub OnAjanlatOperationCompleted(ByVal arg As Object)
            If (Not (Me.AjanlatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AjanlatCompleted(Me, New AjanlatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a TFizetes and reads the result as a PdfEredmeny, the same result type Kotvenyesit
        ''' uses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:CigUtasIntf-IObtevioUtas#Menesztes", RequestNamespace:="urn:CigUtasIntf-IObtevioUtas", ResponseNamespace:="urn:CigUtasIntf-IObtevioUtas")>  _
        Public Function Menesztes(ByVal Fizetes As TFizetes) As <System.Xml.Serialization.SoapElementAttribute("return")> PdfEredmeny
            Dim results() As Object = Me.Invoke("Menesztes", New Object() {Fizetes})
            Return CType(results(0),PdfEredmeny)
        End Function
        
        Public Function BeginMenesztes(ByVal Fizetes As TFizetes, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Menesztes", New Object() {Fizetes}, callback, asyncState)
        End Function
        
        Public Function EndMenesztes(ByVal asyncResult As System.IAsyncResult) As PdfEredmeny
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),PdfEredmeny)
        End Function
        
        Public Overloads Sub MenesztesAsync(ByVal Fizetes As TFizetes)
            Me.MenesztesAsync(Fizetes, Nothing)
        End Sub
        
        Public Overloads Sub MenesztesAsync(ByVal Fizetes As TFizetes, ByVal userState As Object)
            If (Me.MenesztesOperationCompleted Is Nothing) Then
                Me.MenesztesOperationCompleted = AddressOf Me.OnMenesztesOperationCompleted
            End If
            Me.InvokeAsync("Menesztes", New Object() {Fizetes}, Me.MenesztesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises MenesztesCompleted only when a handler is attached. A failed call reports its
        ''' exception through the event's Error property, not by throwing.
        ''' </summary>
        Private Sub OnMenesztesOperationCompleted(ByVal arg As Object)
            If (Not (Me.MenesztesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MenesztesCompleted(Me, New MenesztesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending InvokeAsync call started with this
        ''' userState. A cancelled call reaches its Completed event with Cancelled set. Shadows is
        ''' used here in place of Overrides.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True when the URL points at localhost on a port of 1024 or above. Both Url and
        ''' the constructor rely on this to decide when default credentials are switched
        ''' automatically.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the shared String.Empty reference, returns False before any parsing
            ' happens.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes the System.Uri constructor throw
            ' UriFormatException. That exception propagates out through the Url setter and the
            ' constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Ports below 1024 do not count, even on localhost. For example, localhost:80 returns
            ' False and localhost:8080 returns True. The host comparison ignores case, so
            ' LOCALHOST also matches. A loopback address written as digits is not the same host
            ' string, so it returns False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
