' Acts as a SOAP client over HTTP. Each public call packs its string arguments into an object
' array and passes them, with an operation name, to the inherited Invoke or InvokeAsync, then
' returns the first element of the reply cast to the matching XML_ result class. Synchronous calls
' block and return that object. Each Async call caches a completion delegate in its own field on
' first use; the base class calls it back when the reply arrives, and it raises the matching
' Completed event. The constructor takes the endpoint from the TalnefenXML application setting.
' The shadowed Url and UseDefaultCredentials properties share the
' useDefaultCredentialsSetExplicitly flag, so credentials switched on automatically for a local
' endpoint are switched off again when Url moves elsewhere, unless a caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace valnero.xml
    '''<remarks/>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TalnefenXMLSoap", [Namespace]:="http://xml.valnero.is"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TalnefenXML
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Protected Indicators() As Char
        
        '''<remarks/>
        Protected Flag1 As Char
        
        '''<remarks/>
        Protected Flag2 As Char
        
        '''<remarks/>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafn_GrunnOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafn_GrunnBOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafn_GrunnCOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafn_GrunnDOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafn_GrunnEOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafn_NanarOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafnaListiOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetNafnaListi1OperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetUtangards_GrunnOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetHorfinna_GrunnOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetFjolskylduOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private GetFyrirtaeki_GrunnOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Flag1 and Flag2 both start as the character "0", which is ChrW code 48.
            Flag1 = Global.Microsoft.VisualBasic.ChrW(48)
            Flag2 = Global.Microsoft.VisualBasic.ChrW(48)
            ' ReDim with an upper bound of 99 gives 100 slots, indexes 0 through 99. The loop
            ' below fills every slot with "0", so no slot keeps the default null character after
            ' construction.
            ReDim Indicators(99)
            Dim i As Long
            ' The loop bound must match the ReDim bound above. A larger bound throws
            ' IndexOutOfRangeException, and a smaller one leaves the top slots holding the null
            ' character.
            For i = 0 To 99
                Indicators(i) = Global.Microsoft.VisualBasic.ChrW(48)
            Next
            ' InitializeMembers runs before Url is assigned, but its body is empty, so this call
            ' changes nothing.
            Me.InitializeMembers()
            ' The assignment goes through the shadowed Url setter. At this point
            ' useDefaultCredentialsSetExplicitly still holds its default of False, so that
            ' setter's check depends only on the old and new addresses.
            Me.Url = Global.DraviRix.Settings.Default.TalnefenXML
            ' A localhost address on port 8080 passes the test, so the client sends default
            ' Windows credentials. The same host on the default http port 80 falls to the Else
            ' branch. A setting value that System.Uri cannot parse throws UriFormatException here
            ' and aborts construction.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This reset must come after the line above, because the shadowed
                ' UseDefaultCredentials setter has just set the flag to True. Clearing it marks
                ' the credentials as automatic, so the Url setter may switch them off later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any non-local endpoint the flag is True, so later Url changes never alter
                ' UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string return False before System.Uri is built, so neither one
            ' can throw.
            If ((url Is Nothing)  _
                        OrElse (url = String.Empty)) Then
                Return false
            End If
            ' Any other string that is not an absolute URI makes the Uri constructor throw
            ' UriFormatException, and this method does not catch it.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port comes from the parsed Uri, so an address without an explicit port reports its
            ' scheme default: 80 for http and 443 for https, both under 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        '''<remarks/>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The old value in MyBase.Url must be tested before the assignment below
                ' overwrites it. Credentials are switched off only on a move from a local address
                ' to a non-local one while the flag is False. AndAlso stops at the first False, so
                ' the new value is parsed only when the old one was local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The code writes MyBase.UseDefaultCredentials rather than the shadowed
                    ' property, which leaves the flag False and keeps the state automatic. Going
                    ' through Me would mark the credentials as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base Url is replaced in every case that reaches this line; only the
                ' credential change above is conditional.
                MyBase.Url = value
            End Set
        End Property
        
        '''<remarks/>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment by a caller, even of the value already held, sets the flag. From
                ' then on the Url setter no longer touches credentials, and only the constructor
                ' ever clears the flag.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/HelloWorld", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' HelloWorld takes no parameters, so Invoke receives an empty array. The name passed
            ' to Invoke must match this method, because the base class uses it to find the SOAP
            ' attribute above. The call blocks until the reply arrives, and a SOAP fault surfaces
            ' as an exception from Invoke rather than as a return value.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' The operation's return value is the first array element. TryCast yields Nothing
            ' instead of throwing when it is not a String.
            Return TryCast(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync()
            ' With Nothing as userState, a Completed handler cannot tell this call apart from
            ' another started the same way.
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            ' The delegate is created on the first call and stored, so every later HelloWorldAsync
            ' call on this instance reuses the same callback object.
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later calls the stored delegate with an
            ' InvokeCompletedEventArgs, whether the call succeeded, failed or was cancelled.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' HelloWorldCompletedEvent is the hidden field behind the event. When no handler is
            ' attached it is Nothing, and the outcome, including any error, goes nowhere.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                ' If arg were not an InvokeCompletedEventArgs, TryCast would give Nothing and the
                ' next line would throw NullReferenceException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the event arguments, so
                ' a handler receives the same userState object that was passed to HelloWorldAsync.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafn_GrunnCompleted As GetNafn_GrunnCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafn_Grunn", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafn_Grunn(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Nafn_Grunn
            ' Invoke maps array positions to this method's parameters by index, so str_Ktala must
            ' stay first and str_PassWord second.
            Dim results() As Object = Me.Invoke("GetNafn_Grunn", New Object() {str_Ktala, str_PassWord})
            ' Returns Nothing when the deserialized reply is not an XML_Nafn_Grunn.
            Return TryCast(results(0),XML_Nafn_Grunn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            ' This overload forwards with Nothing as userState, using the same callback path as
            ' the three-argument overload.
            Me.GetNafn_GrunnAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetNafn_Grunn callback is cached on first use in its own field, separate from
            ' every other operation's field.
            If (Me.GetNafn_GrunnOperationCompleted Is Nothing) Then
                Me.GetNafn_GrunnOperationCompleted = AddressOf Me.OnGetNafn_GrunnOperationCompleted
            End If
            ' The arguments go in the same order as in the synchronous call, and the operation
            ' name must equal the method name for the attribute lookup.
            Me.InvokeAsync("GetNafn_Grunn", New Object() {str_Ktala, str_PassWord}, Me.GetNafn_GrunnOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafn_GrunnOperationCompleted(ByVal arg As Object)
            ' Without a GetNafn_GrunnCompleted handler, the finished call's result is discarded.
            If (Not (Me.GetNafn_GrunnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply stays in the Results array inside the new event arguments; this method
                ' does not cast it.
                RaiseEvent GetNafn_GrunnCompleted(Me, New GetNafn_GrunnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafn_GrunnBCompleted As GetNafn_GrunnBCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafn_GrunnB", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafn_GrunnB(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Nafn_GrunnB
            ' The request uses the same two strings as GetNafn_Grunn; only the operation name and
            ' the expected XML_Nafn_GrunnB type differ.
            Dim results() As Object = Me.Invoke("GetNafn_GrunnB", New Object() {str_Ktala, str_PassWord})
            ' A reply of any other type comes back as Nothing rather than an exception.
            Return TryCast(results(0),XML_Nafn_GrunnB)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnBAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetNafn_GrunnBAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnBAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetNafn_GrunnB callback is created once and reused for each later async call on
            ' this instance.
            If (Me.GetNafn_GrunnBOperationCompleted Is Nothing) Then
                Me.GetNafn_GrunnBOperationCompleted = AddressOf Me.OnGetNafn_GrunnBOperationCompleted
            End If
            Me.InvokeAsync("GetNafn_GrunnB", New Object() {str_Ktala, str_PassWord}, Me.GetNafn_GrunnBOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafn_GrunnBOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completion is ignored.
            If (Not (Me.GetNafn_GrunnBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNafn_GrunnBCompleted(Me, New GetNafn_GrunnBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafn_GrunnCCompleted As GetNafn_GrunnCCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafn_GrunnC", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafn_GrunnC(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Nafn_GrunnC
            ' Sends str_Ktala and str_PassWord in that order and blocks until the XML_Nafn_GrunnC
            ' reply arrives.
            Dim results() As Object = Me.Invoke("GetNafn_GrunnC", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_Nafn_GrunnC)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnCAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetNafn_GrunnCAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnCAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetNafn_GrunnC callback is cached per instance like the others.
            If (Me.GetNafn_GrunnCOperationCompleted Is Nothing) Then
                Me.GetNafn_GrunnCOperationCompleted = AddressOf Me.OnGetNafn_GrunnCOperationCompleted
            End If
            Me.InvokeAsync("GetNafn_GrunnC", New Object() {str_Ktala, str_PassWord}, Me.GetNafn_GrunnCOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafn_GrunnCOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached.
            If (Not (Me.GetNafn_GrunnCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNafn_GrunnCCompleted(Me, New GetNafn_GrunnCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafn_GrunnDCompleted As GetNafn_GrunnDCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafn_GrunnD", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafn_GrunnD(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Nafn_GrunnD
            ' Same request shape as the other GetNafn_ calls, with an XML_Nafn_GrunnD result.
            Dim results() As Object = Me.Invoke("GetNafn_GrunnD", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_Nafn_GrunnD)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnDAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetNafn_GrunnDAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnDAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetNafn_GrunnD callback is cached in its own field on first use.
            If (Me.GetNafn_GrunnDOperationCompleted Is Nothing) Then
                Me.GetNafn_GrunnDOperationCompleted = AddressOf Me.OnGetNafn_GrunnDOperationCompleted
            End If
            Me.InvokeAsync("GetNafn_GrunnD", New Object() {str_Ktala, str_PassWord}, Me.GetNafn_GrunnDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafn_GrunnDOperationCompleted(ByVal arg As Object)
            ' A missing handler means the result is dropped.
            If (Not (Me.GetNafn_GrunnDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNafn_GrunnDCompleted(Me, New GetNafn_GrunnDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafn_GrunnECompleted As GetNafn_GrunnECompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafn_GrunnE", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafn_GrunnE(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Nafn_GrunnE
            ' Blocks until the GetNafn_GrunnE reply arrives; the cast below gives Nothing on a
            ' type mismatch.
            Dim results() As Object = Me.Invoke("GetNafn_GrunnE", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_Nafn_GrunnE)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnEAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetNafn_GrunnEAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafn_GrunnEAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetNafn_GrunnE callback is created once per instance.
            If (Me.GetNafn_GrunnEOperationCompleted Is Nothing) Then
                Me.GetNafn_GrunnEOperationCompleted = AddressOf Me.OnGetNafn_GrunnEOperationCompleted
            End If
            Me.InvokeAsync("GetNafn_GrunnE", New Object() {str_Ktala, str_PassWord}, Me.GetNafn_GrunnEOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafn_GrunnEOperationCompleted(ByVal arg As Object)
            ' The event fires only when a handler exists.
            If (Not (Me.GetNafn_GrunnECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNafn_GrunnECompleted(Me, New GetNafn_GrunnECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafn_NanarCompleted As GetNafn_NanarCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafn_Nanar", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafn_Nanar(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Nafn_Nanar
            ' Same two-string request, returning XML_Nafn_Nanar.
            Dim results() As Object = Me.Invoke("GetNafn_Nanar", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_Nafn_Nanar)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafn_NanarAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetNafn_NanarAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafn_NanarAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetNafn_Nanar callback is cached on first use.
            If (Me.GetNafn_NanarOperationCompleted Is Nothing) Then
                Me.GetNafn_NanarOperationCompleted = AddressOf Me.OnGetNafn_NanarOperationCompleted
            End If
            Me.InvokeAsync("GetNafn_Nanar", New Object() {str_Ktala, str_PassWord}, Me.GetNafn_NanarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafn_NanarOperationCompleted(ByVal arg As Object)
            ' Without a handler, the completed call is not reported.
            If (Not (Me.GetNafn_NanarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNafn_NanarCompleted(Me, New GetNafn_NanarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafnaListiCompleted As GetNafnaListiCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafnaListi", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafnaListi(ByVal str_Nafn As String, ByVal str_KTala As String, ByVal str_Lesa As String, ByVal str_PassWord As String) As XML_Nafn_Listi
            ' Four strings go out in the order str_Nafn, str_KTala, str_Lesa, str_PassWord, and
            ' that order must match this method's parameter list.
            Dim results() As Object = Me.Invoke("GetNafnaListi", New Object() {str_Nafn, str_KTala, str_Lesa, str_PassWord})
            ' The reply is cast to XML_Nafn_Listi, the same type the five-argument overload
            ' returns.
            Return TryCast(results(0),XML_Nafn_Listi)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafnaListiAsync(ByVal str_Nafn As String, ByVal str_KTala As String, ByVal str_Lesa As String, ByVal str_PassWord As String)
            Me.GetNafnaListiAsync(str_Nafn, str_KTala, str_Lesa, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafnaListiAsync(ByVal str_Nafn As String, ByVal str_KTala As String, ByVal str_Lesa As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' This four-argument operation has its own cached callback and event, separate from
            ' those of GetNafnaListi1.
            If (Me.GetNafnaListiOperationCompleted Is Nothing) Then
                Me.GetNafnaListiOperationCompleted = AddressOf Me.OnGetNafnaListiOperationCompleted
            End If
            Me.InvokeAsync("GetNafnaListi", New Object() {str_Nafn, str_KTala, str_Lesa, str_PassWord}, Me.GetNafnaListiOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafnaListiOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the XML_Nafn_Listi reply is lost.
            If (Not (Me.GetNafnaListiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNafnaListiCompleted(Me, New GetNafnaListiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetNafnaListi1Completed As GetNafnaListi1CompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="GetNafnaListi1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetNafnaListiNew", RequestElementName:="GetNafnaListiNew", RequestNamespace:="http://xml.valnero.is", ResponseElementName:="GetNafnaListiNewResponse", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNafnaListi(ByVal str_Nafn As String, ByVal str_KTala As String, ByVal str_Lesa As String, ByVal str_PassWord As String, ByVal str_Eink As String) As <System.Xml.Serialization.XmlElementAttribute("GetNafnaListiNewResult")> XML_Nafn_Listi
            ' Invoke receives the message name GetNafnaListi1 from the WebMethod attribute, not
            ' the method name, because two methods here are called GetNafnaListi. On the wire the
            ' request element is GetNafnaListiNew, and the return value is read from
            ' GetNafnaListiNewResult.
            Dim results() As Object = Me.Invoke("GetNafnaListi1", New Object() {str_Nafn, str_KTala, str_Lesa, str_PassWord, str_Eink})
            Return TryCast(results(0),XML_Nafn_Listi)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNafnaListi1Async(ByVal str_Nafn As String, ByVal str_KTala As String, ByVal str_Lesa As String, ByVal str_PassWord As String, ByVal str_Eink As String)
            ' The async pair for the five-argument overload is named GetNafnaListi1Async and
            ' reports through GetNafnaListi1Completed, not GetNafnaListiCompleted.
            Me.GetNafnaListi1Async(str_Nafn, str_KTala, str_Lesa, str_PassWord, str_Eink, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNafnaListi1Async(ByVal str_Nafn As String, ByVal str_KTala As String, ByVal str_Lesa As String, ByVal str_PassWord As String, ByVal str_Eink As String, ByVal userState As Object)
            ' The callback is cached separately from the one for the four-argument operation.
            If (Me.GetNafnaListi1OperationCompleted Is Nothing) Then
                Me.GetNafnaListi1OperationCompleted = AddressOf Me.OnGetNafnaListi1OperationCompleted
            End If
            ' The message name here must match the WebMethod attribute on the synchronous
            ' overload, or the base class cannot find the operation.
            Me.InvokeAsync("GetNafnaListi1", New Object() {str_Nafn, str_KTala, str_Lesa, str_PassWord, str_Eink}, Me.GetNafnaListi1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNafnaListi1OperationCompleted(ByVal arg As Object)
            ' Without a GetNafnaListi1Completed handler, the result is discarded.
            If (Not (Me.GetNafnaListi1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNafnaListi1Completed(Me, New GetNafnaListi1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetUtangards_GrunnCompleted As GetUtangards_GrunnCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetUtangards_Grunn", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUtangards_Grunn(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Utangards_Grunn
            ' Sends str_Ktala and str_PassWord and returns the reply as XML_Utangards_Grunn, or
            ' Nothing on a type mismatch.
            Dim results() As Object = Me.Invoke("GetUtangards_Grunn", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_Utangards_Grunn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUtangards_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetUtangards_GrunnAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUtangards_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetUtangards_Grunn callback is created once and reused.
            If (Me.GetUtangards_GrunnOperationCompleted Is Nothing) Then
                Me.GetUtangards_GrunnOperationCompleted = AddressOf Me.OnGetUtangards_GrunnOperationCompleted
            End If
            Me.InvokeAsync("GetUtangards_Grunn", New Object() {str_Ktala, str_PassWord}, Me.GetUtangards_GrunnOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUtangards_GrunnOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached.
            If (Not (Me.GetUtangards_GrunnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUtangards_GrunnCompleted(Me, New GetUtangards_GrunnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetHorfinna_GrunnCompleted As GetHorfinna_GrunnCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetHorfinna_Grunn", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHorfinna_Grunn(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_Horfinna_Grunn
            ' Same two-string request, returning XML_Horfinna_Grunn.
            Dim results() As Object = Me.Invoke("GetHorfinna_Grunn", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_Horfinna_Grunn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHorfinna_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetHorfinna_GrunnAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHorfinna_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetHorfinna_Grunn callback is cached per instance on first use.
            If (Me.GetHorfinna_GrunnOperationCompleted Is Nothing) Then
                Me.GetHorfinna_GrunnOperationCompleted = AddressOf Me.OnGetHorfinna_GrunnOperationCompleted
            End If
            Me.InvokeAsync("GetHorfinna_Grunn", New Object() {str_Ktala, str_PassWord}, Me.GetHorfinna_GrunnOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetHorfinna_GrunnOperationCompleted(ByVal arg As Object)
            ' A missing handler means the outcome is not reported.
            If (Not (Me.GetHorfinna_GrunnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHorfinna_GrunnCompleted(Me, New GetHorfinna_GrunnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetFjolskylduCompleted As GetFjolskylduCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetFjolskyldu", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFjolskyldu(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_FJOLSK
            ' Returns the reply as XML_FJOLSK, the only GetX result type here written in capitals;
            ' the cast gives Nothing if the type differs.
            Dim results() As Object = Me.Invoke("GetFjolskyldu", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_FJOLSK)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFjolskylduAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetFjolskylduAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFjolskylduAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetFjolskyldu callback is cached in its own field.
            If (Me.GetFjolskylduOperationCompleted Is Nothing) Then
                Me.GetFjolskylduOperationCompleted = AddressOf Me.OnGetFjolskylduOperationCompleted
            End If
            Me.InvokeAsync("GetFjolskyldu", New Object() {str_Ktala, str_PassWord}, Me.GetFjolskylduOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFjolskylduOperationCompleted(ByVal arg As Object)
            ' Without a handler, the completed call is ignored.
            If (Not (Me.GetFjolskylduCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFjolskylduCompleted(Me, New GetFjolskylduCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Event GetFyrirtaeki_GrunnCompleted As GetFyrirtaeki_GrunnCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xml.valnero.is/GetFyrirtaeki_Grunn", RequestNamespace:="http://xml.valnero.is", ResponseNamespace:="http://xml.valnero.is", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFyrirtaeki_Grunn(ByVal str_Ktala As String, ByVal str_PassWord As String) As XML_FYRIRT_Grunn
            ' Sends str_Ktala and str_PassWord and returns XML_FYRIRT_Grunn, or Nothing on a type
            ' mismatch.
            Dim results() As Object = Me.Invoke("GetFyrirtaeki_Grunn", New Object() {str_Ktala, str_PassWord})
            Return TryCast(results(0),XML_FYRIRT_Grunn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFyrirtaeki_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String)
            Me.GetFyrirtaeki_GrunnAsync(str_Ktala, str_PassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFyrirtaeki_GrunnAsync(ByVal str_Ktala As String, ByVal str_PassWord As String, ByVal userState As Object)
            ' The GetFyrirtaeki_Grunn callback is created once per instance.
            If (Me.GetFyrirtaeki_GrunnOperationCompleted Is Nothing) Then
                Me.GetFyrirtaeki_GrunnOperationCompleted = AddressOf Me.OnGetFyrirtaeki_GrunnOperationCompleted
            End If
            Me.InvokeAsync("GetFyrirtaeki_Grunn", New Object() {str_Ktala, str_PassWord}, Me.GetFyrirtaeki_GrunnOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFyrirtaeki_GrunnOperationCompleted(ByVal arg As Object)
            ' The event fires only when a handler is attached.
            If (Not (Me.GetFyrirtaeki_GrunnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = TryCast(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFyrirtaeki_GrunnCompleted(Me, New GetFyrirtaeki_GrunnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which uses userState to find which pending async call to
            ' cancel. Calls started without a userState were registered with Nothing.
            MyBase.CancelAsync(userState)
        End Sub
        
        '''<remarks/>
        Private Sub InitializeMembers()
        End Sub
        
    End Class
    
End Namespace
