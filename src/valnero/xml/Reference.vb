' Defines the data shapes for a SOAP-style service client: one XML-serializable record of string
' fields, plus one completion-argument class per asynchronous operation. The record class carries
' no logic; XmlSerializer builds and fills it from the property names and the XML namespace
' attribute. Each completion class is built in this assembly with the raw result array, the error,
' the cancel flag and the caller's user state. Its Result property first rethrows any stored error
' or cancellation and then hands back element zero cast to the operation's return type. Callers
' therefore read Result only inside their completion handler, after the operation has finished.
Namespace valnero.xml

    ''' <summary>
    ''' XmlType binds this class to the given XML namespace, so the serializer reads and writes its
    ''' elements only under that namespace. Each public property maps to a child element with the
    ''' same name, in declaration order. Renaming or reordering properties changes the XML this
    ''' class matches. The Serializable attribute separately allows field-based runtime
    ''' serialization, which depends on the private field names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xml.valnero.is")>  _
    Public Class XML_Nafn_GrunnB

        ''' <summary>
        ''' The backing fields keep no logic beyond storage. XmlSerializer goes through the public
        ''' properties, so renaming a field does not alter the XML. It can still break data saved
        ''' through the Serializable path, which records field names.
        ''' </summary>
        Private tegRecField As String

        Private kennitalaField As String

        Private nafnField As String

        Private heimiliField As String

        Private heimiliThgField As String

        Private postnrField As String

        Private postfangField As String

        Private sveitarfNumField As String

        Private sveitarfelagField As String

        Private kynKodiField As String

        Private kynLysingField As String

        Private faedDagurField As String

        Private bannkodiField As String

        Private kennitalaUmbField As String

        Private aldurField As String

        Private afdrifField As String

        Private dagsAfdrifaField As String

        Private retkodField As String

        Private retLysField As String

        ''' <summary>
        ''' Every property is a plain get/set pair over its own field, with no validation, trimming
        ''' or defaulting. Whatever text the serializer reads is stored verbatim, and an absent
        ''' element leaves the field Nothing.
        ''' </summary>
        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set
                Me.tegRecField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String rather than a number, so leading zeros and any separators in the
        ''' incoming text survive a round trip unchanged.
        ''' </summary>
        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set
                Me.kennitalaField = value
            End Set
        End Property

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set
                Me.nafnField = value
            End Set
        End Property

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set
                Me.heimiliField = value
            End Set
        End Property

        Public Property HeimiliThg() As String
            Get
                Return Me.heimiliThgField
            End Get
            Set
                Me.heimiliThgField = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as a String, so a value such as "007" stays "007" instead of becoming 7.
        ''' </summary>
        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set
                Me.postnrField = value
            End Set
        End Property

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set
                Me.postfangField = value
            End Set
        End Property

        Public Property SveitarfNum() As String
            Get
                Return Me.sveitarfNumField
            End Get
            Set
                Me.sveitarfNumField = value
            End Set
        End Property

        Public Property Sveitarfelag() As String
            Get
                Return Me.sveitarfelagField
            End Get
            Set
                Me.sveitarfelagField = value
            End Set
        End Property

        Public Property KynKodi() As String
            Get
                Return Me.kynKodiField
            End Get
            Set
                Me.kynKodiField = value
            End Set
        End Property

        Public Property KynLysing() As String
            Get
                Return Me.kynLysingField
            End Get
            Set
                Me.kynLysingField = value
            End Set
        End Property

        ''' <summary>
        ''' Held as a String with no date parsing. Any format the service sends is accepted, and
        ''' callers that need a date must parse it themselves and handle bad text.
        ''' </summary>
        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set
                Me.faedDagurField = value
            End Set
        End Property

        Public Property Bannkodi() As String
            Get
                Return Me.bannkodiField
            End Get
            Set
                Me.bannkodiField = value
            End Set
        End Property

        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set
                Me.kennitalaUmbField = value
            End Set
        End Property

        ''' <summary>
        ''' Also a String, so arithmetic or comparison needs an explicit conversion. An empty
        ''' element yields an empty string, and a missing element yields Nothing.
        ''' </summary>
        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set
                Me.aldurField = value
            End Set
        End Property

        Public Property Afdrif() As String
            Get
                Return Me.afdrifField
            End Get
            Set
                Me.afdrifField = value
            End Set
        End Property

        ''' <summary>
        ''' Like the other date-like field, this is unparsed text. A value the caller cannot parse
        ''' does not fail during deserialization, only at the point where the caller converts it.
        ''' </summary>
        Public Property DagsAfdrifa() As String
            Get
                Return Me.dagsAfdrifaField
            End Get
            Set
                Me.dagsAfdrifaField = value
            End Set
        End Property

        ''' <summary>
        ''' Retkod and RetLys are the last two elements in declaration order. When the record is
        ''' serialized they are written after all the data fields above them.
        ''' </summary>
        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set
                Me.retkodField = value
            End Set
        End Property

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set
                Me.retLysField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The completion argument for the HelloWorld operation. Its Result is a String, unlike the
    ''' other completion classes here, which return record types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the raw return values of the finished call. Only index 0 is ever read; any further
        ''' elements are kept but never exposed.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend limits construction to code in this assembly, which creates the object once the
        ''' call ends. Exception, cancelled and userState go to AsyncCompletedEventArgs, which
        ''' exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only the array reference is stored, not a copy. Later changes to that array by its
            ' creator would show through Result.
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws before any result is read. If the call was
                ' cancelled it throws InvalidOperationException. If the call failed it throws
                ' TargetInvocationException wrapping the stored error. A failed call therefore
                ' never returns a misleading Nothing from here.
                Me.RaiseExceptionIfNecessary()
                ' TryCast returns Nothing rather than throwing when element 0 is Nothing or is not
                ' a String. Callers must therefore handle a Nothing result even after a successful
                ' call.
                Return TryCast(Me.results(0), String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafn_GrunnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same pattern as the HelloWorld arguments; only the result type differs. Keeping the
        ''' error check ahead of the cast in Result matters, because reversing them would return
        ''' Nothing on a failed call instead of surfacing the error.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_Grunn
            Get
                Me.RaiseExceptionIfNecessary()
                ' Yields the XML_Nafn_Grunn record, or Nothing if element 0 holds some other type.
                Return TryCast(Me.results(0), XML_Nafn_Grunn)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafn_GrunnBCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The results array is stored by reference; the base class keeps the error, cancel flag
        ''' and user state for the check in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_GrunnB
            Get
                Me.RaiseExceptionIfNecessary()
                ' Returns the XML_Nafn_GrunnB record defined at the top of this file. Its string
                ' properties are filled from the response XML.
                Return TryCast(Me.results(0), XML_Nafn_GrunnB)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafn_GrunnCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Built the same way as its siblings. Creating a new completion class only needs a copy of
        ''' this shape with a different cast target in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_GrunnC
            Get
                Me.RaiseExceptionIfNecessary()
                ' Every read of Result repeats both the error check and the cast, so a handler can
                ' read it more than once and get the same outcome each time.
                Return TryCast(Me.results(0), XML_Nafn_GrunnC)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafn_GrunnDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The constructor only forwards the three status values to the base class and keeps the
        ''' array; it does no checking of its own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_GrunnD
            Get
                Me.RaiseExceptionIfNecessary()
                ' TryCast needs a reference type here. XML_Nafn_GrunnD is used as one, and a
                ' mismatch gives Nothing rather than an exception.
                Return TryCast(Me.results(0), XML_Nafn_GrunnD)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafn_GrunnECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The stored array is not inspected until Result is read, so construction itself cannot
        ''' fail on a bad array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_GrunnE
            Get
                Me.RaiseExceptionIfNecessary()
                ' Index 0 is read without a length check, so this relies on the array holding at
                ' least one element.
                Return TryCast(Me.results(0), XML_Nafn_GrunnE)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafn_NanarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same three-status forwarding as the classes above, with the results kept for the Result
        ''' property.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_Nanar
            Get
                Me.RaiseExceptionIfNecessary()
                ' Casts element 0 to XML_Nafn_Nanar after the error and cancellation check.
                Return TryCast(Me.results(0), XML_Nafn_Nanar)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafnaListiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The Listi and Listi1 argument classes are built identically. Both carry the same result
        ''' type, so handlers for either operation receive the same shape.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_Listi
            Get
                Me.RaiseExceptionIfNecessary()
                ' Returns the XML_Nafn_Listi object, or Nothing when element 0 is absent as a
                ' reference or has another type.
                Return TryCast(Me.results(0), XML_Nafn_Listi)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNafnaListi1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Nafn_Listi
            Get
                Me.RaiseExceptionIfNecessary()
                ' Identical to the Result of the previous class. The two differ only in which
                ' completion event constructs them.
                Return TryCast(Me.results(0), XML_Nafn_Listi)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUtangards_GrunnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Forwards status to the base class and keeps the results for the cast below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Utangards_Grunn
            Get
                Me.RaiseExceptionIfNecessary()
                ' Error and cancellation are checked first, then element 0 is cast to
                ' XML_Utangards_Grunn.
                Return TryCast(Me.results(0), XML_Utangards_Grunn)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHorfinna_GrunnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Horfinna_Grunn
            Get
                Me.RaiseExceptionIfNecessary()
                ' Returns XML_Horfinna_Grunn under the same rule: an exception on error or cancel,
                ' and Nothing on a type mismatch.
                Return TryCast(Me.results(0), XML_Horfinna_Grunn)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFjolskylduCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_FJOLSK
            Get
                Me.RaiseExceptionIfNecessary()
                ' Casts element 0 to XML_FJOLSK once the base class has confirmed the call neither
                ' failed nor was cancelled.
                Return TryCast(Me.results(0), XML_FJOLSK)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFyrirtaeki_GrunnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The last completion class follows the same construction, storing the array reference
        ''' without a copy.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_FYRIRT_Grunn
            Get
                Me.RaiseExceptionIfNecessary()
                ' Yields the XML_FYRIRT_Grunn result. As in every class here, a stored error
                ' surfaces as an exception on first read rather than as a Nothing return.
                Return TryCast(Me.results(0), XML_FYRIRT_Grunn)
            End Get
        End Property
    End Class
End Namespace
