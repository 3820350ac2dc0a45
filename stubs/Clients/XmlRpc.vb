' Stand-in for XML-RPC.NET (CookComputing.XmlRpc), which the package registry does not serve. The proxy
' implements the interface given to Create and POSTs an XML-RPC methodCall for each call to the
' interface's XmlRpcUrl through the default web proxy; a fault response is thrown as an exception.
Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

Namespace CookComputing.XmlRpc
    <AttributeUsage(AttributeTargets.Interface)>
    Public Class XmlRpcUrlAttribute
        Inherits Attribute
        Public ReadOnly Uri As String
        Public Sub New(ByVal uri As String)
            Me.Uri = uri
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Method)>
    Public Class XmlRpcMethodAttribute
        Inherits Attribute
        Public ReadOnly Method As String
        Public Sub New(ByVal method As String)
            Me.Method = method
        End Sub
    End Class

    Public Class XmlRpcProxyGen
        Public Shared Function Create(ByVal itf As Type) As Object
            Return New XmlRpcProxy(itf).GetTransparentProxy()
        End Function
    End Class

    Friend Class XmlRpcProxy
        Inherits RealProxy
        Private ReadOnly url As String

        Public Sub New(ByVal itf As Type)
            MyBase.New(itf)
            url = itf.GetCustomAttribute(Of XmlRpcUrlAttribute)().Uri
        End Sub

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim request = CType(msg, IMethodCallMessage)
            Try
                Dim method = CType(request.MethodBase, MethodInfo)
                Dim params = <params/>
                For Each arg In request.Args
                    params.Add(<param><%= XmlRpcValue.ToXml(arg) %></param>)
                Next
                Dim body = New XDocument(<methodCall>
                                             <methodName><%= method.GetCustomAttribute(Of XmlRpcMethodAttribute)().Method %></methodName>
                                             <%= params %>
                                         </methodCall>)
                Dim reply As XDocument
                Using client As New System.Net.WebClient()
                    client.Headers(System.Net.HttpRequestHeader.ContentType) = "text/xml"
                    reply = XDocument.Parse(client.UploadString(url, body.ToString()))
                End Using
                Dim fault = reply.Root.Element("fault")
                If fault IsNot Nothing Then
                    Dim members = CType(XmlRpcValue.FromXml(fault.Element("value")), IDictionary(Of String, Object))
                    ' Here a fault is thrown as a plain Exception that carries the code and the
                    ' text in its message, whereas XML-RPC.NET throws XmlRpcFaultException with
                    ' FaultCode and FaultString properties.
                    Throw New Exception("XML-RPC fault " & members("faultCode") & ": " & members("faultString"))
                End If
                Dim result = XmlRpcValue.FromXml(reply.Root.Element("params").Element("param").Element("value"))
                Return New ReturnMessage(Convert.ChangeType(result, method.ReturnType), Nothing, 0, request.LogicalCallContext, request)
            Catch ex As Exception
                Return New ReturnMessage(ex, request)
            End Try
        End Function
    End Class

    ''' <summary>Turns values into XML-RPC value elements and back; a struct reads back as a dictionary.</summary>
    Public Module XmlRpcValue
        Public Function ToXml(ByVal value As Object) As XElement
            If TypeOf value Is String Then Return <value><string><%= value %></string></value>
            If TypeOf value Is Boolean Then Return <value><boolean><%= If(value, "1", "0") %></boolean></value>
            If TypeOf value Is Integer Then Return <value><int><%= value %></int></value>
            If TypeOf value Is Date Then Return <value><dateTime.iso8601><%= CDate(value).ToString("yyyyMMdd\THH:mm:ss", Globalization.CultureInfo.InvariantCulture) %></dateTime.iso8601></value>
            ' Here any type not matched above, doubles and arrays among them, is written as a
            ' struct of its public fields, whereas XML-RPC.NET gives doubles and arrays their own
            ' XML-RPC types.
            Dim struct = <struct/>
            For Each field In value.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                struct.Add(<member><name><%= field.Name %></name><%= ToXml(field.GetValue(value)) %></member>)
            Next
            Return <value><%= struct %></value>
        End Function

        Public Function FromXml(ByVal value As XElement) As Object
            Dim typed = value.Elements().FirstOrDefault()
            If typed Is Nothing Then Return value.Value
            Select Case typed.Name.LocalName
                Case "int", "i4"
                    Return CInt(typed.Value)
                Case "boolean"
                    Return typed.Value = "1"
                Case "dateTime.iso8601"
                    Return Date.ParseExact(typed.Value, "yyyyMMdd\THH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                Case "struct"
                    Dim members As New Dictionary(Of String, Object)
                    For Each member In typed.Elements("member")
                        members(member.Element("name").Value) = FromXml(member.Element("value"))
                    Next
                    Return members
                ' Here double, array and base64 values come back as raw text, unlike XML-RPC.NET,
                ' which converts them to typed values.
                Case Else
                    Return typed.Value
            End Select
        End Function
    End Module
End Namespace
