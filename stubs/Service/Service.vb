' Stand-in for the registry web service that the proxy valnero.xml.TalnefenXML calls, which can't
' be had here. A console program that answers SOAP 1.1 (document/literal, wrapped) on localhost
' with HttpListener, for the three operations Form1 calls: GetNafn_Grunn, GetNafnaListi and
' GetFjolskyldu. Its people are read from people.txt beside it, and its answers are the program's
' own classes written with XmlSerializer. The access name (str_PassWord) belongs to the service's
' sign-in and billing counter, which are not rebuilt: it is neither checked nor counted.
' Start: mono Service.exe [prefix], the prefix by default http://localhost:8127/
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports valnero.xml

Module Service

    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ServiceNamespace As String = "http://xml.valnero.is"
    Private Const PageSize As Integer = 30

    Private Class Person
        Public Kennitala, Nafn, Heimili, Postnr, Postfang, KynKodi, KynLysing, FjolskylduNr, Bannkodi, Afdrif, DagsAfdrifa As String
    End Class

    Private people As List(Of Person)

    Sub Main(ByVal args As String())
        Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:8127/")
        people = ReadPeople(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "people.txt"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Listening on " & prefix)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex)
            End Try
        Loop
    End Sub

    Private Function ReadPeople(ByVal file As String) As List(Of Person)
        Dim list As New List(Of Person)
        For Each line As String In System.IO.File.ReadAllLines(file, Encoding.UTF8)
            If line.Trim() = "" Then Continue For
            Dim f As String() = line.Split("|"c)
            list.Add(New Person With {.Kennitala = f(0), .Nafn = f(1), .Heimili = f(2), .Postnr = f(3), .Postfang = f(4), .KynKodi = f(5),
                                      .KynLysing = f(6), .FjolskylduNr = f(7), .Bannkodi = f(8), .Afdrif = f(9), .DagsAfdrifa = f(10)})
        Next
        list.Sort(AddressOf CompareByName)
        Return list
    End Function

    ''' <summary>The order of the name list: by name, then by kennitala.</summary>
    Private Function CompareKeys(ByVal nafn1 As String, ByVal kennitala1 As String, ByVal nafn2 As String, ByVal kennitala2 As String) As Integer
        Dim result As Integer = String.Compare(nafn1, nafn2, StringComparison.InvariantCultureIgnoreCase)
        Return If(result <> 0, result, String.CompareOrdinal(kennitala1, kennitala2))
    End Function

    Private Function CompareByName(ByVal a As Person, ByVal b As Person) As Integer
        Return CompareKeys(a.Nafn, a.Kennitala, b.Nafn, b.Kennitala)
    End Function

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As New XmlDocument()
        request.Load(context.Request.InputStream)
        Dim namespaces As New XmlNamespaceManager(request.NameTable)
        namespaces.AddNamespace("soap", SoapNamespace)
        Dim operation As XmlElement = CType(request.SelectSingleNode("/soap:Envelope/soap:Body/*", namespaces), XmlElement)
        Dim arg = Function(name As String) If(operation(name, ServiceNamespace)?.InnerText, "")
        Dim result As Object
        Select Case If(operation?.NamespaceURI = ServiceNamespace, operation.LocalName, "")
            Case "GetNafn_Grunn"
                result = GetNafn_Grunn(arg("str_Ktala"))
            Case "GetNafnaListi"
                result = GetNafnaListi(arg("str_Nafn"), arg("str_KTala"), arg("str_Lesa"))
            Case "GetFjolskyldu"
                result = GetFjolskyldu(arg("str_Ktala"))
            Case Else
                result = Nothing
        End Select

        Dim body As New MemoryStream()
        Using writer As XmlWriter = XmlWriter.Create(body, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            writer.WriteStartElement("soap", "Envelope", SoapNamespace)
            writer.WriteStartElement("soap", "Body", SoapNamespace)
            If result Is Nothing Then
                writer.WriteStartElement("soap", "Fault", SoapNamespace)
                writer.WriteElementString("faultcode", "soap:Client")
                writer.WriteElementString("faultstring", "Unknown operation: " & If(operation?.Name, "(none)"))
                writer.WriteEndElement()
                context.Response.StatusCode = 500
            Else
                writer.WriteStartElement(operation.LocalName & "Response", ServiceNamespace)
                Dim root As New XmlRootAttribute(operation.LocalName & "Result") With {.Namespace = ServiceNamespace}
                Dim serializer As New XmlSerializer(result.GetType(), root)
                serializer.Serialize(writer, result)
                writer.WriteEndElement()
            End If
            writer.WriteEndElement()
            writer.WriteEndElement()
        End Using
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = body.Length
        body.WriteTo(context.Response.OutputStream)
        context.Response.Close()
    End Sub

    Private Function Find(ByVal kennitala As String) As Person
        Return people.Find(Function(p) p.Kennitala = kennitala.Trim())
    End Function

    ''' <summary>The birth date from a kennitala: DDMMYY, and its last digit the century (9 for the 1900s, 0 for the 2000s).</summary>
    Private Function BirthDate(ByVal kennitala As String) As Date
        Dim century As Integer = If(kennitala(9) = "0"c, 2000, 1900)
        Return New Date(century + CInt(kennitala.Substring(4, 2)), CInt(kennitala.Substring(2, 2)), CInt(kennitala.Substring(0, 2)))
    End Function

    Private Function Age(ByVal kennitala As String) As String
        Dim born As Date = BirthDate(kennitala)
        Dim years As Integer = Date.Today.Year - born.Year
        If Date.Today < born.AddYears(years) Then years -= 1
        Return years.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Function GetNafn_Grunn(ByVal kennitala As String) As XML_Nafn_Grunn
        Dim person As Person = Find(kennitala)
        If person Is Nothing Then
            Return New XML_Nafn_Grunn With {.Retkod = "1", .RetLys = "Kennitalan " & kennitala.Trim() & " fannst ekki í þjóðskrá"}
        End If
        Return New XML_Nafn_Grunn With {.Retkod = "0", .RetLys = "", .Kennitala = person.Kennitala, .Nafn = person.Nafn,
            .Heimili = person.Heimili, .Postnr = person.Postnr, .Postfang = person.Postfang, .Bannkodi = person.Bannkodi,
            .FaedDagur = BirthDate(person.Kennitala).ToString("dd.MM.yyyy", CultureInfo.InvariantCulture),
            .Aldur = Age(person.Kennitala), .Afdrif = person.Afdrif, .DagsAfdrifa = person.DagsAfdrifa}
    End Function

    Private Function NewTable(ByVal ParamArray columns As String()) As DataTable
        Dim table As New DataTable("Table")
        For Each column As String In columns
            table.Columns.Add(column, GetType(String))
        Next
        Return table
    End Function

    ''' <summary>"A" reads forward: up to 30 people after (nafn, kennitala); "B" reads back: up to 30 before it. Both in ascending order.</summary>
    Private Function GetNafnaListi(ByVal nafn As String, ByVal kennitala As String, ByVal lesa As String) As XML_Nafn_Listi
        Dim after As List(Of Person) = people.FindAll(Function(p) CompareKeys(p.Nafn, p.Kennitala, nafn.Trim(), kennitala.Trim()) > 0)
        Dim before As List(Of Person) = people.FindAll(Function(p) CompareKeys(p.Nafn, p.Kennitala, nafn.Trim(), kennitala.Trim()) < 0)
        Dim page As List(Of Person) = If(lesa.Trim() = "B", before.GetRange(Math.Max(0, before.Count - PageSize), Math.Min(PageSize, before.Count)),
                                         after.GetRange(0, Math.Min(PageSize, after.Count)))
        If page.Count = 0 Then
            Return New XML_Nafn_Listi With {.Retkod = "1", .RetLys = "Engin fleiri nöfn fundust"}
        End If
        Dim table As DataTable = NewTable("KENNITALA", "NAFN", "HEIMILI", "PONR", "POSTFANG")
        For Each person As Person In page
            table.Rows.Add(person.Kennitala, person.Nafn, person.Heimili, person.Postnr, person.Postfang)
        Next
        Dim list As New DataSet("Nafnalisti")
        list.Tables.Add(table)
        Return New XML_Nafn_Listi With {.Retkod = "0", .RetLys = "", .Nafnalisti = list}
    End Function

    ''' <summary>Everyone with the person's family number, the kennitala written DDMMYY-NNNN.</summary>
    Private Function GetFjolskyldu(ByVal kennitala As String) As XML_FJOLSK
        Dim person As Person = Find(kennitala)
        If person Is Nothing Then
            Return New XML_FJOLSK With {.Retkod = "1", .RetLys = "Kennitalan " & kennitala.Trim() & " fannst ekki í þjóðskrá"}
        End If
        Dim table As DataTable = NewTable("KENNITALA", "NAFN", "HEIMILI", "PONR", "POSTFANG", "ALDUR", "KYNKODI", "KYNLYSING")
        For Each member As Person In people.FindAll(Function(p) p.FjolskylduNr = person.FjolskylduNr)
            table.Rows.Add(member.Kennitala.Insert(6, "-"), member.Nafn, member.Heimili, member.Postnr, member.Postfang,
                           Age(member.Kennitala), member.KynKodi, member.KynLysing)
        Next
        Dim family As New DataSet("Fjolskylda")
        family.Tables.Add(table)
        Return New XML_FJOLSK With {.Retkod = "0", .RetLys = "", .Fjolskylda = family}
    End Function

End Module
