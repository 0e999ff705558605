' Defines plain data classes that XmlSerializer turns into XML elements and back; their properties
' do nothing but store and return what is assigned. No class derives from another, so each one
' repeats the same protected Indicators array, Flag1 and Flag2 fields, and a constructor that
' fills the array with '0' and then calls an empty InitGlobals. A caller constructs an instance,
' sets properties and serializes it. Deserialization runs the parameterless constructor first and
' then assigns each element it finds to the property of the same name. Properties left Nothing are
' left out of the written XML, and absent elements leave their properties Nothing.
Option Explicit On
Option Infer On
Option Strict On


Imports System.Xml.Serialization

Namespace valnero.xml
    ''' <summary>
    ''' Holds one flat record of fifteen text properties, each written as a child element named
    ''' after the property in the XML namespace given by XmlType. Setters keep values exactly as
    ''' supplied, with no trimming, length check or format check. DebuggerStepThrough makes
    ''' step-into pass over these accessors and the constructor. Serializable also lets a binary
    ''' formatter copy every field, including the protected ones that XmlSerializer skips.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
    ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Nafn_Grunn
        ''' <summary>
        ''' Declares 100 slots, indexes 0 through 99, because a VB array bound names the last index
        ''' rather than the count. Being Protected, the field is never mapped by XmlSerializer,
        ''' which handles only public members, and only this class and derived classes can reach it.
        ''' </summary>
        Protected Indicators(99) As Char
        ''' <summary>
        ''' Field initializers run before the constructor body, so Flag1 and Flag2 already hold '0'
        ''' when the Indicators loop starts. That is the same character the loop writes into every
        ''' slot.
        ''' </summary>
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor and calls this one before
        ''' assigning any element. The Indicators reset and the InitGlobals call therefore happen
        ''' for objects read from XML as well as for objects built in code.
        ''' </summary>
        Public Sub New()
            ' An Int32 local starts at 0 without an initializer, which is what makes the loop
            ' begin at index 0.
            Dim i As Int32
            ' Stops once i reaches 100, so it fills exactly the declared indexes 0 to 99; raising
            ' the limit without resizing the array would throw IndexOutOfRangeException at index
            ' 100.
            Do While i < 100
                ' Without this loop, each slot would hold Char's default, the null character,
                ' instead of '0'. Option Strict needs the c suffix, because the string "0" does
                ' not narrow to Char implicitly.
                Indicators(i) = "0"c
                i = i + 1
            Loop
            ' Runs after the array is filled, so any setup added to InitGlobals can rely on every
            ' Indicators slot already holding '0'.
            Me.InitGlobals()
        End Sub
        ''' <summary>
        ''' Stays Nothing until assigned, and while it is Nothing XmlSerializer writes no TegRec
        ''' element.
        ''' </summary>
        Private tegRecField As String
        ''' <summary>
        ''' Every property in this class follows this shape: the getter returns the backing field,
        ''' and the setter overwrites it. The last assignment therefore wins, and reads have no side
        ''' effects.
        ''' </summary>
        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        Private kennitalaField As String

        ''' <summary>
        ''' Held as text, so leading zeros or separators survive a round trip unchanged; no length
        ''' or digit check is made here.
        ''' </summary>
        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        ''' <summary>
        ''' An empty string and Nothing behave differently on output: an empty string produces an
        ''' empty Nafn element, while Nothing produces no element at all.
        ''' </summary>
        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private heimiliThgField As String

        ''' <summary>
        ''' The element is named HeimiliThg; XML_Nafn_Nanar uses HeimiliTgf instead, so copying
        ''' between those types has to map the two names by hand.
        ''' </summary>
        Public Property HeimiliThg() As String
            Get
                Return Me.heimiliThgField
            End Get
            Set(ByVal value As String)
                Me.heimiliThgField = value
            End Set
        End Property

        Private postnrField As String

        ''' <summary>
        ''' A string rather than a number, so a value such as 0101 keeps its leading zero.
        ''' </summary>
        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set(ByVal value As String)
                Me.postnrField = value
            End Set
        End Property

        Private postfangField As String

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set(ByVal value As String)
                Me.postfangField = value
            End Set
        End Property

        Private faedDagurField As String

        ''' <summary>
        ''' No date parsing happens here, so the format and culture of the text cannot cause an
        ''' error at this point. Any comparison or date arithmetic has to parse the value first.
        ''' </summary>
        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set(ByVal value As String)
                Me.faedDagurField = value
            End Set
        End Property

        Private bannkodiField As String

        ''' <summary>
        ''' Renaming a public property renames its XML element, because no XmlElement attribute
        ''' fixes the name. The private field name never appears in the output.
        ''' </summary>
        Public Property Bannkodi() As String
            Get
                Return Me.bannkodiField
            End Get
            Set(ByVal value As String)
                Me.bannkodiField = value
            End Set
        End Property

        Private kennitalaUmbField As String

        ''' <summary>
        ''' Like Kennitala, a plain string with no format check; nothing here relates its value to
        ''' Kennitala.
        ''' </summary>
        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set(ByVal value As String)
                Me.kennitalaUmbField = value
            End Set
        End Property

        Private aldurField As String

        ''' <summary>
        ''' Also text: code that compares or computes with it must convert it. A non-numeric value
        ''' only fails at that later conversion, not when it is assigned or deserialized.
        ''' </summary>
        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set(ByVal value As String)
                Me.aldurField = value
            End Set
        End Property

        Private afdrifField As String

        ''' <summary>
        ''' Afdrif and DagsAfdrifa are set independently, so a record may carry either one without
        ''' the other.
        ''' </summary>
        Public Property Afdrif() As String
            Get
                Return Me.afdrifField
            End Get
            Set(ByVal value As String)
                Me.afdrifField = value
            End Set
        End Property

        Private dagsAfdrifaField As String

        Public Property DagsAfdrifa() As String
            Get
                Return Me.dagsAfdrifaField
            End Get
            Set(ByVal value As String)
                Me.dagsAfdrifaField = value
            End Set
        End Property

        Private retkodField As String

        ''' <summary>
        ''' Retkod and RetLys end every class in this namespace. Because the classes share no base
        ''' type or interface, code that reads them from different types must handle each type
        ''' separately or use reflection.
        ''' </summary>
        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body, so the call in the constructor currently does nothing. Being Private,
        ''' it cannot be overridden or extended by a derived class.
        ''' </summary>
        Private Sub InitGlobals()
        End Sub

    End Class

    ''' <summary>
    ''' Uses the same protected fields and constructor as XML_Nafn_Grunn, with eighteen properties.
    ''' It lacks HeimiliThg, FaedDagur, Afdrif and DagsAfdrifa, and adds StofnDagur, KtalaStjornfm,
    ''' Isatkodi, Isatlysing, VSKnumer, Brottfellt and DagsBrottf. As an unrelated type, it cannot
    ''' be assigned to or from XML_Nafn_Grunn, and a property added to one does not appear in the
    ''' other.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_FYRIRT_Grunn
        ''' <summary>
        ''' A separate copy of the same 100-slot array; resizing it here leaves the copies in the
        ''' other classes unchanged.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Follows the same sequence as every constructor here: the initializers set Flag1 and
        ''' Flag2, the loop writes '0' into indexes 0 to 99, and then InitGlobals runs.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                ' Incrementing after the write keeps the last assignment at index 99; the check
                ' then sees 100 and ends the loop.
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub
        Private tegRecField As String
        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        ''' <summary>
        ''' Text with no validation, as in the other classes, so the value read back is the same
        ''' string that was serialized.
        ''' </summary>
        Private kennitalaField As String

        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private postnrField As String

        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set(ByVal value As String)
                Me.postnrField = value
            End Set
        End Property

        Private postfangField As String

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set(ByVal value As String)
                Me.postfangField = value
            End Set
        End Property

        ''' <summary>
        ''' A date kept as a string; no parsing or range check happens on assignment or
        ''' deserialization.
        ''' </summary>
        Private stofnDagurField As String

        Public Property StofnDagur() As String
            Get
                Return Me.stofnDagurField
            End Get
            Set(ByVal value As String)
                Me.stofnDagurField = value
            End Set
        End Property

        Private bannkodiField As String

        Public Property Bannkodi() As String
            Get
                Return Me.bannkodiField
            End Get
            Set(ByVal value As String)
                Me.bannkodiField = value
            End Set
        End Property

        Private kennitalaUmbField As String

        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set(ByVal value As String)
                Me.kennitalaUmbField = value
            End Set
        End Property

        ''' <summary>
        ''' A single string; unlike Nafnalisti in XML_Nafn_Listi it is not a DataSet, so it carries
        ''' one text value per record.
        ''' </summary>
        Private ktalaStjornfmField As String

        Public Property KtalaStjornfm() As String
            Get
                Return Me.ktalaStjornfmField
            End Get
            Set(ByVal value As String)
                Me.ktalaStjornfmField = value
            End Set
        End Property

        Private isatkodiField As String

        ''' <summary>
        ''' Isatkodi and Isatlysing are separate fields with separate setters, so nothing here keeps
        ''' the two consistent with each other.
        ''' </summary>
        Public Property Isatkodi() As String
            Get
                Return Me.isatkodiField
            End Get
            Set(ByVal value As String)
                Me.isatkodiField = value
            End Set
        End Property

        Private isatlysingField As String

        Public Property Isatlysing() As String
            Get
                Return Me.isatlysingField
            End Get
            Set(ByVal value As String)
                Me.isatlysingField = value
            End Set
        End Property

        Private vSKnumerField As String

        ''' <summary>
        ''' The element name is VSKnumer, taken from the property with its capitals, not from the
        ''' private vSKnumerField.
        ''' </summary>
        Public Property VSKnumer() As String
            Get
                Return Me.vSKnumerField
            End Get
            Set(ByVal value As String)
                Me.vSKnumerField = value
            End Set
        End Property

        Private aldurField As String

        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set(ByVal value As String)
                Me.aldurField = value
            End Set
        End Property

        Private brottfelltField As String

        ''' <summary>
        ''' Brottfellt and DagsBrottf are independent strings; a record can carry one without the
        ''' other.
        ''' </summary>
        Public Property Brottfellt() As String
            Get
                Return Me.brottfelltField
            End Get
            Set(ByVal value As String)
                Me.brottfelltField = value
            End Set
        End Property

        Private dagsBrottfField As String

        Public Property DagsBrottf() As String
            Get
                Return Me.dagsBrottfField
            End Get
            Set(ByVal value As String)
                Me.dagsBrottfField = value
            End Set
        End Property

        Private retkodField As String

        ''' <summary>
        ''' Stores the text as given; this class applies no defaults, so an instance that was never
        ''' assigned a Retkod serializes without that element.
        ''' </summary>
        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body, like InitGlobals in every class here; it is Private, so each class's
        ''' copy is separate.
        ''' </summary>
        Private Sub InitGlobals()

        End Sub
    End Class

    ''' <summary>
    ''' Carries a DataSet in Fjolskylda alongside Retkod and RetLys. DataSet implements
    ''' IXmlSerializable, so XmlSerializer hands that member to the DataSet's own writer and reader.
    ''' These emit an inline schema followed by the table data, and the tables and columns are
    ''' whatever the caller loaded.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_FJOLSK
        ''' <summary>
        ''' XmlSerializer ignores these protected members, so only Fjolskylda, Retkod and RetLys
        ''' reach the XML.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Does not create a DataSet: Fjolskylda stays Nothing until a caller or the deserializer
        ''' assigns one, and code reading its tables must handle Nothing.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub

        Private fjolskyldaField As System.Data.DataSet
        ''' <summary>
        ''' The getter returns the same DataSet object the field holds, so changes to tables or rows
        ''' made through it alter what will later be serialized.
        ''' </summary>
        Public Property Fjolskylda() As System.Data.DataSet
            Get
                Return Me.fjolskyldaField
            End Get
            Set(ByVal value As System.Data.DataSet)
                ' Replaces only the reference; the previous DataSet is neither cleared nor
                ' disposed here, and any other holder of it keeps a working object.
                Me.fjolskyldaField = value
            End Set
        End Property

        Private retkodField As String

        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                ' Retkod here is independent of the DataSet; nothing checks whether Fjolskylda is
                ' empty or Nothing for a given Retkod.
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                ' Plain text assignment, with the same omit-on-Nothing behaviour as the other
                ' string properties.
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body, so constructing this class does nothing beyond filling Indicators.
        ''' </summary>
        Private Sub InitGlobals()
        End Sub
    End Class

    ''' <summary>
    ''' Has eleven properties and no postal fields; it adds Sveitarf and Athugasemd. DagsAfdrifa is
    ''' declared before Afdrif, the reverse of the declaration order in XML_Nafn_Grunn.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
    ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Horfinna_Grunn
        ''' <summary>
        ''' Another separate 100-slot copy, filled with '0' by this class's own constructor.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Fills the array in the same way as the other classes; the shared pattern has to be
        ''' edited in each class separately.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub
        Private tegRecField As String
        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        Private kennitalaField As String

        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private sveitarfField As String

        ''' <summary>
        ''' A single text value here; XML_Nafn_Nanar instead has SveitarfNum and Sveitarfelag, so
        ''' the element names differ between the two types.
        ''' </summary>
        Public Property Sveitarf() As String
            Get
                Return Me.sveitarfField
            End Get
            Set(ByVal value As String)
                Me.sveitarfField = value
            End Set
        End Property

        Private faedDagurField As String

        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set(ByVal value As String)
                Me.faedDagurField = value
            End Set
        End Property

        Private dagsAfdrifaField As String

        ''' <summary>
        ''' Declared before Afdrif in this class only; the two values are still stored and returned
        ''' independently.
        ''' </summary>
        Public Property DagsAfdrifa() As String
            Get
                Return Me.dagsAfdrifaField
            End Get
            Set(ByVal value As String)
                Me.dagsAfdrifaField = value
            End Set
        End Property

        Private afdrifField As String

        Public Property Afdrif() As String
            Get
                Return Me.afdrifField
            End Get
            Set(ByVal value As String)
                Me.afdrifField = value
            End Set
        End Property

        Private athugasemdField As String

        ''' <summary>
        ''' Free text with no length limit applied here. When writing, XmlSerializer escapes markup
        ''' characters such as &lt; and &amp;, so the text reads back unchanged.
        ''' </summary>
        Public Property Athugasemd() As String
            Get
                Return Me.athugasemdField
            End Get
            Set(ByVal value As String)
                Me.athugasemdField = value
            End Set
        End Property

        Private retkodField As String

        ''' <summary>
        ''' Kept last but one, as in every class, and followed by RetLys.
        ''' </summary>
        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body; anything added here runs after Indicators is filled.
        ''' </summary>
        Private Sub InitGlobals()

        End Sub

    End Class

    ''' <summary>
    ''' A fourteen-property record like XML_Nafn_Grunn but without HeimiliThg, Bannkodi, Afdrif or
    ''' DagsAfdrifa. It adds Skattsvf, Rikisfang and Athugasemd, and declares KennitalaUmb after
    ''' Aldur.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
    ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Utangards_Grunn
        ''' <summary>
        ''' Same protected state as the other classes, never written by XmlSerializer because it is
        ''' not public.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Needed by XmlSerializer to create an instance before it sets any property from the XML.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub
        Private tegRecField As String
        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        Private kennitalaField As String

        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private postnrField As String

        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set(ByVal value As String)
                Me.postnrField = value
            End Set
        End Property

        Private postfangField As String

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set(ByVal value As String)
                Me.postfangField = value
            End Set
        End Property

        Private skattsvfField As String

        ''' <summary>
        ''' Stored as a string, so a code with leading zeros keeps them.
        ''' </summary>
        Public Property Skattsvf() As String
            Get
                Return Me.skattsvfField
            End Get
            Set(ByVal value As String)
                Me.skattsvfField = value
            End Set
        End Property

        Private rikisfangField As String

        ''' <summary>
        ''' One Rikisfang string here, whereas XML_Nafn_Nanar and XML_Nafn_GrunnE split this into
        ''' RikisfangKodi and RikisfangLand, so the types cannot be mapped name for name.
        ''' </summary>
        Public Property Rikisfang() As String
            Get
                Return Me.rikisfangField
            End Get
            Set(ByVal value As String)
                Me.rikisfangField = value
            End Set
        End Property

        Private faedDagurField As String

        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set(ByVal value As String)
                Me.faedDagurField = value
            End Set
        End Property

        Private aldurField As String

        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set(ByVal value As String)
                Me.aldurField = value
            End Set
        End Property

        Private kennitalaUmbField As String

        ''' <summary>
        ''' Declared after Aldur in this class; the value is stored exactly as in the classes where
        ''' it comes earlier.
        ''' </summary>
        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set(ByVal value As String)
                Me.kennitalaUmbField = value
            End Set
        End Property

        Private athugasemdField As String

        ''' <summary>
        ''' Free text with no format rules, and independent of every other property.
        ''' </summary>
        Public Property Athugasemd() As String
            Get
                Return Me.athugasemdField
            End Get
            Set(ByVal value As String)
                Me.athugasemdField = value
            End Set
        End Property

        Private retkodField As String

        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body, identical to the other InitGlobals methods.
        ''' </summary>
        Private Sub InitGlobals()

        End Sub

    End Class

    ''' <summary>
    ''' Wraps a DataSet in Nafnalisti, plus a FleiriNafnar string and the Retkod and RetLys pair.
    ''' Nothing here ties FleiriNafnar to the number of rows in the DataSet; each is assigned
    ''' separately.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Nafn_Listi
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Leaves Nafnalisti as Nothing; only the Indicators array is set up here.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub

        Private nafnalistiField As System.Data.DataSet

        ''' <summary>
        ''' Serialized through the DataSet's own XML support, which writes an inline schema before
        ''' the rows; a Nothing value produces no element.
        ''' </summary>
        Public Property Nafnalisti() As System.Data.DataSet
            Get
                Return Me.nafnalistiField
            End Get
            Set(ByVal value As System.Data.DataSet)
                Me.nafnalistiField = value
            End Set
        End Property

        Private fleiriNafnarField As String

        ''' <summary>
        ''' A string rather than a Boolean, so any text, including an empty one, is accepted and
        ''' passed through unchanged.
        ''' </summary>
        Public Property FleiriNafnar() As String
            Get
                Return Me.fleiriNafnarField
            End Get
            Set(ByVal value As String)
                Me.fleiriNafnarField = value
            End Set
        End Property

        Private retkodField As String

        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        Private Sub InitGlobals()

        End Sub

    End Class

    ''' <summary>
    ''' Holds twenty-nine text properties, the most of any class here. It includes several
    ''' code-and-text pairs (KynKodi and KynLysing, Hjuskaparkodi and Hjuskaparstada, RikisfangKodi
    ''' and RikisfangLand), and no code here keeps the members of a pair consistent. Some names
    ''' differ from the other classes: HeimiliTgf, SveitarfNum and Sveitarfelag, and KennitalaMaka.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
    ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Nafn_Nanar
        ''' <summary>
        ''' The same 100-slot protected array as elsewhere; it is not part of the serialized record.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Runs for every instance XmlSerializer reads, before any of the twenty-nine properties
        ''' are assigned.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub
        Private tegRecField As String
        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        Private einkenniField As String

        ''' <summary>
        ''' Appears only in this class; it is a plain string like the others.
        ''' </summary>
        Public Property Einkenni() As String
            Get
                Return Me.einkenniField
            End Get
            Set(ByVal value As String)
                Me.einkenniField = value
            End Set
        End Property

        Private kennitalaField As String

        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private heimiliTgfField As String

        ''' <summary>
        ''' The element is named HeimiliTgf here, not HeimiliThg as in XML_Nafn_Grunn and its C, D
        ''' and E variants, so a value copied between the types must be moved by hand.
        ''' </summary>
        Public Property HeimiliTgf() As String
            Get
                Return Me.heimiliTgfField
            End Get
            Set(ByVal value As String)
                Me.heimiliTgfField = value
            End Set
        End Property

        Private postnrField As String

        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set(ByVal value As String)
                Me.postnrField = value
            End Set
        End Property

        Private postfangField As String

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set(ByVal value As String)
                Me.postfangField = value
            End Set
        End Property

        Private sveitarfNumField As String

        ''' <summary>
        ''' SveitarfNum and Sveitarfelag are separate strings; setting one does not update the
        ''' other.
        ''' </summary>
        Public Property SveitarfNum() As String
            Get
                Return Me.sveitarfNumField
            End Get
            Set(ByVal value As String)
                Me.sveitarfNumField = value
            End Set
        End Property

        Private sveitarfelagField As String

        Public Property Sveitarfelag() As String
            Get
                Return Me.sveitarfelagField
            End Get
            Set(ByVal value As String)
                Me.sveitarfelagField = value
            End Set
        End Property

        Private logheimKodiField As String

        Public Property LogheimKodi() As String
            Get
                Return Me.logheimKodiField
            End Get
            Set(ByVal value As String)
                Me.logheimKodiField = value
            End Set
        End Property

        Private fjolskylduNrField As String

        ''' <summary>
        ''' A string, so no numeric range or overflow applies; any text is stored.
        ''' </summary>
        Public Property FjolskylduNr() As String
            Get
                Return Me.fjolskylduNrField
            End Get
            Set(ByVal value As String)
                Me.fjolskylduNrField = value
            End Set
        End Property

        Private rodunNafnsField As String

        ''' <summary>
        ''' Also text, so comparing two values compares strings, and 10 sorts before 9 unless the
        ''' caller converts them.
        ''' </summary>
        Public Property RodunNafns() As String
            Get
                Return Me.rodunNafnsField
            End Get
            Set(ByVal value As String)
                Me.rodunNafnsField = value
            End Set
        End Property

        Private kynKodiField As String

        ''' <summary>
        ''' KynKodi and KynLysing are assigned separately; a mismatched pair is stored without
        ''' complaint.
        ''' </summary>
        Public Property KynKodi() As String
            Get
                Return Me.kynKodiField
            End Get
            Set(ByVal value As String)
                Me.kynKodiField = value
            End Set
        End Property

        Private kynLysingField As String

        Public Property KynLysing() As String
            Get
                Return Me.kynLysingField
            End Get
            Set(ByVal value As String)
                Me.kynLysingField = value
            End Set
        End Property

        Private hjuskaparkodiField As String

        ''' <summary>
        ''' Hjuskaparkodi and Hjuskaparstada follow the same pattern, with two independent strings
        ''' and no cross-check.
        ''' </summary>
        Public Property Hjuskaparkodi() As String
            Get
                Return Me.hjuskaparkodiField
            End Get
            Set(ByVal value As String)
                Me.hjuskaparkodiField = value
            End Set
        End Property

        Private hjuskaparstadaField As String

        Public Property Hjuskaparstada() As String
            Get
                Return Me.hjuskaparstadaField
            End Get
            Set(ByVal value As String)
                Me.hjuskaparstadaField = value
            End Set
        End Property

        Private bannkodiField As String

        Public Property Bannkodi() As String
            Get
                Return Me.bannkodiField
            End Get
            Set(ByVal value As String)
                Me.bannkodiField = value
            End Set
        End Property

        Private rikisfangKodiField As String

        ''' <summary>
        ''' RikisfangKodi and RikisfangLand are likewise independent.
        ''' </summary>
        Public Property RikisfangKodi() As String
            Get
                Return Me.rikisfangKodiField
            End Get
            Set(ByVal value As String)
                Me.rikisfangKodiField = value
            End Set
        End Property

        Private rikisfangLandField As String

        Public Property RikisfangLand() As String
            Get
                Return Me.rikisfangLandField
            End Get
            Set(ByVal value As String)
                Me.rikisfangLandField = value
            End Set
        End Property

        Private faedStadSvfField As String

        Public Property FaedStadSvf() As String
            Get
                Return Me.faedStadSvfField
            End Get
            Set(ByVal value As String)
                Me.faedStadSvfField = value
            End Set
        End Property

        Private faedDagurField As String

        ''' <summary>
        ''' Text with no parsing, like every date-like property in this namespace.
        ''' </summary>
        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set(ByVal value As String)
                Me.faedDagurField = value
            End Set
        End Property

        Private kennitalaMakaField As String

        ''' <summary>
        ''' Named KennitalaMaka here but MakaKennitala in XML_Nafn_GrunnD and XML_Nafn_GrunnC; the
        ''' element names differ accordingly.
        ''' </summary>
        Public Property KennitalaMaka() As String
            Get
                Return Me.kennitalaMakaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaMakaField = value
            End Set
        End Property

        Private kennitalaUmbField As String

        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set(ByVal value As String)
                Me.kennitalaUmbField = value
            End Set
        End Property

        Private aldurField As String

        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set(ByVal value As String)
                Me.aldurField = value
            End Set
        End Property

        Private afdrifField As String

        Public Property Afdrif() As String
            Get
                Return Me.afdrifField
            End Get
            Set(ByVal value As String)
                Me.afdrifField = value
            End Set
        End Property

        Private dagsAfdrifaField As String

        Public Property DagsAfdrifa() As String
            Get
                Return Me.dagsAfdrifaField
            End Get
            Set(ByVal value As String)
                Me.dagsAfdrifaField = value
            End Set
        End Property

        Private retkodField As String

        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body; it runs last in the constructor.
        ''' </summary>
        Private Sub InitGlobals()

        End Sub

    End Class

    ''' <summary>
    ''' Has the fifteen properties of XML_Nafn_Grunn in the same order, with RikisfangKodi and
    ''' RikisfangLand added just before Retkod. As a separate type it is not interchangeable with
    ''' XML_Nafn_Grunn, even though every shared element name matches.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
    ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Nafn_GrunnE
        ''' <summary>
        ''' Separately declared, so its size and initial values are kept in step with the other
        ''' classes only by editing each one.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' The same fill-then-InitGlobals order as every other constructor here.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub
        Private tegRecField As String
        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        Private kennitalaField As String

        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private heimiliThgField As String

        ''' <summary>
        ''' Keeps the HeimiliThg name used in XML_Nafn_Grunn, so this element matches that type by
        ''' name.
        ''' </summary>
        Public Property HeimiliThg() As String
            Get
                Return Me.heimiliThgField
            End Get
            Set(ByVal value As String)
                Me.heimiliThgField = value
            End Set
        End Property

        Private postnrField As String

        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set(ByVal value As String)
                Me.postnrField = value
            End Set
        End Property

        Private postfangField As String

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set(ByVal value As String)
                Me.postfangField = value
            End Set
        End Property

        Private faedDagurField As String

        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set(ByVal value As String)
                Me.faedDagurField = value
            End Set
        End Property

        Private bannkodiField As String

        Public Property Bannkodi() As String
            Get
                Return Me.bannkodiField
            End Get
            Set(ByVal value As String)
                Me.bannkodiField = value
            End Set
        End Property

        Private kennitalaUmbField As String

        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set(ByVal value As String)
                Me.kennitalaUmbField = value
            End Set
        End Property

        Private aldurField As String

        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set(ByVal value As String)
                Me.aldurField = value
            End Set
        End Property

        Private afdrifField As String

        Public Property Afdrif() As String
            Get
                Return Me.afdrifField
            End Get
            Set(ByVal value As String)
                Me.afdrifField = value
            End Set
        End Property

        Private dagsAfdrifaField As String

        Public Property DagsAfdrifa() As String
            Get
                Return Me.dagsAfdrifaField
            End Get
            Set(ByVal value As String)
                Me.dagsAfdrifaField = value
            End Set
        End Property

        Private rikisfangKodiField As String

        ''' <summary>
        ''' RikisfangKodi and RikisfangLand are independent strings; either may be present alone in
        ''' the XML.
        ''' </summary>
        Public Property RikisfangKodi() As String
            Get
                Return Me.rikisfangKodiField
            End Get
            Set(ByVal value As String)
                Me.rikisfangKodiField = value
            End Set
        End Property

        Private rikisfangLandField As String

        Public Property RikisfangLand() As String
            Get
                Return Me.rikisfangLandField
            End Get
            Set(ByVal value As String)
                Me.rikisfangLandField = value
            End Set
        End Property

        Private retkodField As String

        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body, with no effect on construction.
        ''' </summary>
        Private Sub InitGlobals()

        End Sub

    End Class

    ''' <summary>
    ''' Has the fifteen properties of XML_Nafn_Grunn, plus Hjuskaparkodi, Hjuskaparstada,
    ''' MakaKennitala and MakaNafn, declared after DagsAfdrifa. Like the others it is a standalone
    ''' type with no shared base.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
    ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Nafn_GrunnD
        ''' <summary>
        ''' Same 100-slot protected array, reset to '0' by this class's constructor.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Runs the same fill loop and then InitGlobals, so the state is identical to the other
        ''' types right after construction.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub

        Private tegRecField As String

        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        Private kennitalaField As String

        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private heimiliThgField As String

        Public Property HeimiliThg() As String
            Get
                Return Me.heimiliThgField
            End Get
            Set(ByVal value As String)
                Me.heimiliThgField = value
            End Set
        End Property

        Private postnrField As String

        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set(ByVal value As String)
                Me.postnrField = value
            End Set
        End Property

        Private postfangField As String

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set(ByVal value As String)
                Me.postfangField = value
            End Set
        End Property

        Private faedDagurField As String

        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set(ByVal value As String)
                Me.faedDagurField = value
            End Set
        End Property

        Private bannkodiField As String

        Public Property Bannkodi() As String
            Get
                Return Me.bannkodiField
            End Get
            Set(ByVal value As String)
                Me.bannkodiField = value
            End Set
        End Property

        Private kennitalaUmbField As String

        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set(ByVal value As String)
                Me.kennitalaUmbField = value
            End Set
        End Property

        Private aldurField As String

        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set(ByVal value As String)
                Me.aldurField = value
            End Set
        End Property

        Private afdrifField As String

        Public Property Afdrif() As String
            Get
                Return Me.afdrifField
            End Get
            Set(ByVal value As String)
                Me.afdrifField = value
            End Set
        End Property

        Private dagsAfdrifaField As String

        Public Property DagsAfdrifa() As String
            Get
                Return Me.dagsAfdrifaField
            End Get
            Set(ByVal value As String)
                Me.dagsAfdrifaField = value
            End Set
        End Property

        Private hjuskaparkodiField As String

        ''' <summary>
        ''' The code and its text in Hjuskaparstada are set independently, so nothing here keeps
        ''' them consistent.
        ''' </summary>
        Public Property Hjuskaparkodi() As String
            Get
                Return Me.hjuskaparkodiField
            End Get
            Set(ByVal value As String)
                Me.hjuskaparkodiField = value
            End Set
        End Property

        Private hjuskaparstadaField As String

        Public Property Hjuskaparstada() As String
            Get
                Return Me.hjuskaparstadaField
            End Get
            Set(ByVal value As String)
                Me.hjuskaparstadaField = value
            End Set
        End Property

        Private makaKennitalaField As String

        ''' <summary>
        ''' Named MakaKennitala, matching XML_Nafn_GrunnC but not XML_Nafn_Nanar, which uses
        ''' KennitalaMaka.
        ''' </summary>
        Public Property MakaKennitala() As String
            Get
                Return Me.makaKennitalaField
            End Get
            Set(ByVal value As String)
                Me.makaKennitalaField = value
            End Set
        End Property

        Private makaNafnField As String

        ''' <summary>
        ''' Plain text; no link to MakaKennitala is checked.
        ''' </summary>
        Public Property MakaNafn() As String
            Get
                Return Me.makaNafnField
            End Get
            Set(ByVal value As String)
                Me.makaNafnField = value
            End Set
        End Property

        Private retkodField As String

        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body, like every InitGlobals in this namespace.
        ''' </summary>
        Private Sub InitGlobals()

        End Sub

    End Class

    ''' <summary>
    ''' Has the fifteen properties of XML_Nafn_Grunn, with KynKodi and KynLysing inserted before
    ''' FaedDagur and with MakaKennitala and MakaNafn added after DagsAfdrifa. It carries no
    ''' Hjuskaparkodi or Hjuskaparstada, unlike XML_Nafn_GrunnD.
    ''' </summary>
    <Serializable(), DebuggerStepThrough(), _
    CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"), _
    ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://xml.valnero.example")> _
    Public Class XML_Nafn_GrunnC
        ''' <summary>
        ''' Another independent copy of the protected array; it is not shared with any other class.
        ''' </summary>
        Protected Indicators(99) As Char
        Protected Flag1 As Char = "0"c
        Protected Flag2 As Char = "0"c
        ''' <summary>
        ''' Must stay public and parameterless for XmlSerializer to create this type when reading
        ''' XML.
        ''' </summary>
        Public Sub New()
            Dim i As Int32
            Do While i < 100
                Indicators(i) = "0"c
                i = i + 1
            Loop
            Me.InitGlobals()
        End Sub

        Private tegRecField As String

        Public Property TegRec() As String
            Get
                Return Me.tegRecField
            End Get
            Set(ByVal value As String)
                Me.tegRecField = value
            End Set
        End Property

        Private kennitalaField As String

        Public Property Kennitala() As String
            Get
                Return Me.kennitalaField
            End Get
            Set(ByVal value As String)
                Me.kennitalaField = value
            End Set
        End Property

        Private nafnField As String

        Public Property Nafn() As String
            Get
                Return Me.nafnField
            End Get
            Set(ByVal value As String)
                Me.nafnField = value
            End Set
        End Property

        Private heimiliField As String

        Public Property Heimili() As String
            Get
                Return Me.heimiliField
            End Get
            Set(ByVal value As String)
                Me.heimiliField = value
            End Set
        End Property

        Private heimiliThgField As String

        Public Property HeimiliThg() As String
            Get
                Return Me.heimiliThgField
            End Get
            Set(ByVal value As String)
                Me.heimiliThgField = value
            End Set
        End Property

        Private postnrField As String

        Public Property Postnr() As String
            Get
                Return Me.postnrField
            End Get
            Set(ByVal value As String)
                Me.postnrField = value
            End Set
        End Property

        Private postfangField As String

        Public Property Postfang() As String
            Get
                Return Me.postfangField
            End Get
            Set(ByVal value As String)
                Me.postfangField = value
            End Set
        End Property

        Private kynKodiField As String

        ''' <summary>
        ''' KynKodi and KynLysing are separate strings with separate setters; a mismatch is stored
        ''' as given.
        ''' </summary>
        Public Property KynKodi() As String
            Get
                Return Me.kynKodiField
            End Get
            Set(ByVal value As String)
                Me.kynKodiField = value
            End Set
        End Property

        Private kynLysingField As String

        Public Property KynLysing() As String
            Get
                Return Me.kynLysingField
            End Get
            Set(ByVal value As String)
                Me.kynLysingField = value
            End Set
        End Property

        Private faedDagurField As String

        Public Property FaedDagur() As String
            Get
                Return Me.faedDagurField
            End Get
            Set(ByVal value As String)
                Me.faedDagurField = value
            End Set
        End Property

        Private bannkodiField As String

        Public Property Bannkodi() As String
            Get
                Return Me.bannkodiField
            End Get
            Set(ByVal value As String)
                Me.bannkodiField = value
            End Set
        End Property

        Private kennitalaUmbField As String

        Public Property KennitalaUmb() As String
            Get
                Return Me.kennitalaUmbField
            End Get
            Set(ByVal value As String)
                Me.kennitalaUmbField = value
            End Set
        End Property

        Private aldurField As String

        Public Property Aldur() As String
            Get
                Return Me.aldurField
            End Get
            Set(ByVal value As String)
                Me.aldurField = value
            End Set
        End Property

        Private afdrifField As String

        Public Property Afdrif() As String
            Get
                Return Me.afdrifField
            End Get
            Set(ByVal value As String)
                Me.afdrifField = value
            End Set
        End Property

        Private dagsAfdrifaField As String

        Public Property DagsAfdrifa() As String
            Get
                Return Me.dagsAfdrifaField
            End Get
            Set(ByVal value As String)
                Me.dagsAfdrifaField = value
            End Set
        End Property

        Private makaKennitalaField As String

        ''' <summary>
        ''' The same element name as in XML_Nafn_GrunnD, so values map between those two types by
        ''' name.
        ''' </summary>
        Public Property MakaKennitala() As String
            Get
                Return Me.makaKennitalaField
            End Get
            Set(ByVal value As String)
                Me.makaKennitalaField = value
            End Set
        End Property

        Private makaNafnField As String

        Public Property MakaNafn() As String
            Get
                Return Me.makaNafnField
            End Get
            Set(ByVal value As String)
                Me.makaNafnField = value
            End Set
        End Property

        Private retkodField As String

        Public Property Retkod() As String
            Get
                Return Me.retkodField
            End Get
            Set(ByVal value As String)
                Me.retkodField = value
            End Set
        End Property

        Private retLysField As String

        Public Property RetLys() As String
            Get
                Return Me.retLysField
            End Get
            Set(ByVal value As String)
                Me.retLysField = value
            End Set
        End Property

        ''' <summary>
        ''' Has an empty body; the constructor's only real work is filling Indicators.
        ''' </summary>
        Private Sub InitGlobals()
        End Sub

    End Class

End Namespace
