' Stand-in for the wager host's SOAP service, which can't be had here. It listens on
' http://*:PORT/ and answers every ws*.asmx path from one Store, serializing with the project's
' own IBN types. Start it with the port and, optionally, the seed file: WagerHost.exe 8765 seed.xml
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Security
Imports System.Xml
Imports System.Xml.Serialization
Imports TermComsDORLERIA.IBN

Public Module Program
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Sub Main(args() As String)
        Dim seed As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.xml"))
        Dim host As New Listener(Store.Load(seed), Integer.Parse(args(0)))
        Console.WriteLine("WagerHost listening on port " & args(0))
        host.Run()
    End Sub

    ''' <summary>Serves one store on one port, one request at a time.</summary>
    Public Class Listener
        Public Data As Store
        Private ReadOnly http As New HttpListener

        Public Sub New(data As Store, port As Integer)
            Me.Data = data
            http.Prefixes.Add("http://*:" & port & "/")
            http.Start()
        End Sub

        Public Sub Run()
            Do
                Dim ctx As HttpListenerContext = http.GetContext()
                Dim reply As String
                Try
                    ctx.Response.StatusCode = 200
                    reply = Answer(ctx.Request.Url.AbsolutePath, New StreamReader(ctx.Request.InputStream).ReadToEnd())
                Catch ex As Exception
                    If TypeOf ex Is TargetInvocationException Then ex = ex.InnerException
                    ctx.Response.StatusCode = 500
                    reply = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>"
                End Try
                Dim body As Byte() = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & SoapNs & """><soap:Body>" & reply & "</soap:Body></soap:Envelope>")
                ctx.Response.ContentType = "text/xml; charset=utf-8"
                ctx.Response.OutputStream.Write(body, 0, body.Length)
                ctx.Response.Close()
            Loop
        End Sub

        ''' <summary>Reads the call's wrapper element, runs the store's method of that name with the
        ''' parameters read by their names and types, and writes its result element.</summary>
        Private Function Answer(path As String, request As String) As String
            Dim doc As New XmlDocument
            doc.LoadXml(request)
            Dim nsm As New XmlNamespaceManager(doc.NameTable)
            nsm.AddNamespace("soap", SoapNs)
            Dim wrapper As XmlElement = CType(doc.SelectSingleNode("/soap:Envelope/soap:Body/*", nsm), XmlElement)
            Dim method As MethodInfo = GetType(Store).GetMethod(wrapper.LocalName)
            If method Is Nothing Then Throw New InvalidOperationException("UNKNOWN CALL " & wrapper.LocalName)
            Data.PathCommunity = IO.Path.GetFileNameWithoutExtension(path).Substring(2).ToUpper()
            Dim values As New List(Of Object)
            For Each p As ParameterInfo In method.GetParameters()
                Dim el As XmlElement = wrapper.Item(p.Name, Service1.NS)
                values.Add(If(el Is Nothing, Nothing, New XmlSerializer(p.ParameterType, New XmlRootAttribute(p.Name) With {.Namespace = Service1.NS}).Deserialize(New XmlNodeReader(el))))
            Next
            Dim result As Object = method.Invoke(Data, values.ToArray())
            Dim sw As New StringWriter
            Using xw As XmlWriter = XmlWriter.Create(sw, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                xw.WriteStartElement(method.Name & "Response", Service1.NS)
                Dim writer As New XmlSerializer(method.ReturnType, New XmlRootAttribute(method.Name & "Result") With {.Namespace = Service1.NS})
                writer.Serialize(xw, result)
                xw.WriteEndElement()
            End Using
            Return sw.ToString()
        End Function
    End Class
End Module
