' Stand-in: the generic SOAP endpoint of the stand-in services. It answers a client class's own
' operations on an HttpListener, reading and writing each message with XmlSerializer mappings built
' from that operation's parameters, so it speaks the shape the client sends and expects.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Public Class SoapEndpoint

    Private Const m_szSoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private m_objListener As HttpListener
    Private m_objStandIn As Object
    Private m_typClient As Type
    Private m_szBindingNs As String
    Private m_dicSerializers As New Dictionary(Of String, XmlSerializer())

    Public Sub New(ByVal typClient As Type, ByVal objStandIn As Object, ByVal szUrl As String)
        m_typClient = typClient
        m_objStandIn = objStandIn
        m_szBindingNs = CType(Attribute.GetCustomAttribute(typClient, GetType(WebServiceBindingAttribute)), WebServiceBindingAttribute).Namespace
        m_objListener = New HttpListener()
        m_objListener.Prefixes.Add(szUrl.TrimEnd("/"c) & "/")
        m_objListener.Start()
        Dim objThread As New Thread(AddressOf Listen)
        objThread.IsBackground = True
        objThread.Start()
    End Sub

    Private Sub Listen()
        Do While m_objListener.IsListening
            Dim objContext As HttpListenerContext
            Try
                objContext = m_objListener.GetContext()
            Catch ex As Exception
                Exit Do
            End Try
            ' Requests are answered one at a time on this single background thread, unlike an
            ' ASP.NET web service host, which serves requests concurrently.
            Answer(objContext)
        Loop
    End Sub

    Private Sub Answer(ByVal objContext As HttpListenerContext)
        Dim szAction As String = objContext.Request.Headers("SOAPAction").Trim(""""c)
        Dim objDoc As New XmlDocument()
        objDoc.Load(objContext.Request.InputStream)
        Dim arrReply() As Byte
        Try
            arrReply = Reply(szAction, objDoc)
            objContext.Response.StatusCode = 200
        Catch ex As Exception
            If TypeOf ex Is TargetInvocationException Then ex = ex.InnerException
            arrReply = Fault(ex.Message)
            objContext.Response.StatusCode = 500
        End Try
        objContext.Response.ContentType = "text/xml; charset=utf-8"
        objContext.Response.ContentLength64 = arrReply.Length
        objContext.Response.OutputStream.Write(arrReply, 0, arrReply.Length)
        objContext.Response.Close()
    End Sub

    ' Finds the client's operation for the SOAPAction, reads its request, hands the values to the
    ' stand-in's method of the same name and writes back its return value and ByRef values.
    Private Function Reply(ByVal szAction As String, ByVal objDoc As XmlDocument) As Byte()
        Dim objOperation As MethodInfo = Nothing
        Dim objAttr As SoapDocumentMethodAttribute = Nothing
        For Each objMethod As MethodInfo In m_typClient.GetMethods()
            objAttr = CType(Attribute.GetCustomAttribute(objMethod, GetType(SoapDocumentMethodAttribute)), SoapDocumentMethodAttribute)
            If objAttr IsNot Nothing AndAlso objAttr.Action = szAction Then
                objOperation = objMethod
                Exit For
            End If
        Next
        If objOperation Is Nothing Then Throw New InvalidOperationException("Unknown SOAPAction " & szAction)
        Dim arrParams() As ParameterInfo = objOperation.GetParameters()
        Dim typParams(arrParams.Length - 1) As Type
        Dim lstOutIndex As New List(Of Integer)
        For i As Integer = 0 To arrParams.Length - 1
            typParams(i) = arrParams(i).ParameterType
            If typParams(i).IsByRef Then lstOutIndex.Add(i)
        Next
        Dim objTarget As MethodInfo = m_objStandIn.GetType().GetMethod(objOperation.Name, typParams)
        If objTarget Is Nothing Then Throw New NotSupportedException("The stand-in does not serve " & objOperation.Name)

        Dim objHeaderAttr As SoapHeaderAttribute = CType(Attribute.GetCustomAttribute(objOperation, GetType(SoapHeaderAttribute)), SoapHeaderAttribute)
        Dim arrSerializers() As XmlSerializer = Nothing
        If Not m_dicSerializers.TryGetValue(szAction, arrSerializers) Then
            arrSerializers = Serializers(objOperation, objAttr, objHeaderAttr)
            m_dicSerializers(szAction) = arrSerializers
        End If

        Dim objNs As New XmlNamespaceManager(objDoc.NameTable)
        objNs.AddNamespace("soap", m_szSoapNs)
        Dim objBody As XmlNode = objDoc.SelectSingleNode("/soap:Envelope/soap:Body/*", objNs)
        Dim arrArgs() As Object = CType(arrSerializers(0).Deserialize(New XmlNodeReader(objBody)), Object())
        If objHeaderAttr IsNot Nothing Then
            Dim objHeader As XmlNode = objDoc.SelectSingleNode("/soap:Envelope/soap:Header", objNs)
            Dim objValue As Object = Nothing
            If objHeader IsNot Nothing AndAlso objHeader.FirstChild IsNot Nothing Then
                objValue = CType(arrSerializers(2).Deserialize(New XmlNodeReader(objHeader.FirstChild)), Object())(0)
            End If
            m_objStandIn.GetType().GetProperty(objHeaderAttr.MemberName).SetValue(m_objStandIn, objValue, Nothing)
        End If

        Dim objResult As Object = objTarget.Invoke(m_objStandIn, arrArgs)
        Dim lstValues As New List(Of Object)
        If objOperation.ReturnType IsNot GetType(Void) Then lstValues.Add(objResult)
        For Each i As Integer In lstOutIndex
            lstValues.Add(arrArgs(i))
        Next
        Return Envelope(Sub(objWriter) arrSerializers(1).Serialize(objWriter, lstValues.ToArray()))
    End Function

    ' The request, the response and, where the operation names one, the SOAP header (read the same
    ' way without a wrapper), mapped from the client's own method.
    Private Function Serializers(ByVal objOperation As MethodInfo, ByVal objAttr As SoapDocumentMethodAttribute, ByVal objHeaderAttr As SoapHeaderAttribute) As XmlSerializer()
        Dim objImporter As New XmlReflectionImporter(m_szBindingNs)
        Dim lstIn As New List(Of XmlReflectionMember)
        Dim lstOut As New List(Of XmlReflectionMember)
        If objOperation.ReturnType IsNot GetType(Void) Then
            lstOut.Add(Member(objOperation.Name & "Result", objOperation.ReturnType, New XmlAttributes(objOperation.ReturnTypeCustomAttributes)))
        End If
        For Each objParam As ParameterInfo In objOperation.GetParameters()
            Dim typParam As Type = objParam.ParameterType
            If typParam.IsByRef Then typParam = typParam.GetElementType()
            lstIn.Add(Member(objParam.Name, typParam, New XmlAttributes(objParam)))
            If objParam.ParameterType.IsByRef Then lstOut.Add(Member(objParam.Name, typParam, New XmlAttributes(objParam)))
        Next
        Dim szRequestName As String = If(String.IsNullOrEmpty(objAttr.RequestElementName), objOperation.Name, objAttr.RequestElementName)
        Dim szResponseName As String = If(String.IsNullOrEmpty(objAttr.ResponseElementName), objOperation.Name & "Response", objAttr.ResponseElementName)
        Dim lstMappings As New List(Of XmlMapping)
        lstMappings.Add(objImporter.ImportMembersMapping(szRequestName, objAttr.RequestNamespace, lstIn.ToArray(), True))
        lstMappings.Add(objImporter.ImportMembersMapping(szResponseName, objAttr.ResponseNamespace, lstOut.ToArray(), True))
        If objHeaderAttr IsNot Nothing Then
            Dim typHeader As Type = m_typClient.GetProperty(objHeaderAttr.MemberName).PropertyType
            lstMappings.Add(objImporter.ImportMembersMapping(typHeader.Name, m_szBindingNs, New XmlReflectionMember() {Member(typHeader.Name, typHeader, New XmlAttributes())}, False))
        End If
        Return XmlSerializer.FromMappings(lstMappings.ToArray())
    End Function

    Private Shared Function Member(ByVal szName As String, ByVal typMember As Type, ByVal objAttrs As XmlAttributes) As XmlReflectionMember
        Dim objMember As New XmlReflectionMember()
        objMember.MemberName = szName
        objMember.MemberType = typMember
        objMember.XmlAttributes = objAttrs
        Return objMember
    End Function

    Private Shared Function Fault(ByVal szMessage As String) As Byte()
        Return Envelope(Sub(objWriter)
                            objWriter.WriteStartElement("soap", "Fault", m_szSoapNs)
                            objWriter.WriteElementString("faultcode", "", "soap:Server")
                            ' The fault string carries only the exception's message, whereas an
                            ' ASP.NET web service wraps it as "Server was unable to process
                            ' request. --->" followed by the message.
                            objWriter.WriteElementString("faultstring", "", szMessage)
                            objWriter.WriteElementString("detail", "", "")
                            objWriter.WriteEndElement()
                        End Sub)
    End Function

    Private Shared Function Envelope(ByVal objBody As Action(Of XmlWriter)) As Byte()
        Dim objStream As New MemoryStream()
        Dim objWriter As XmlWriter = XmlWriter.Create(objStream, New XmlWriterSettings() With {.Encoding = New System.Text.UTF8Encoding(False)})
        objWriter.WriteStartElement("soap", "Envelope", m_szSoapNs)
        objWriter.WriteStartElement("soap", "Body", m_szSoapNs)
        objBody(objWriter)
        objWriter.WriteEndElement()
        objWriter.WriteEndElement()
        objWriter.Flush()
        Return objStream.ToArray()
    End Function

End Class
