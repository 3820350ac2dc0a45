''' <summary>
''' The FC2 blog's XML-RPC endpoint, as XmlRpcProxyGen.Create makes it for Form5.
''' </summary>
<XmlRpcUrl("http://blog.fc2.com/xmlrpc.php")> _
Public Interface ProxtFc2
    <XmlRpcMethod("metaWeblog.newPost")> _
    Function newPost(ByVal blogid As String, ByVal username As String, ByVal password As String, ByVal content As content, ByVal publish As Boolean) As String
End Interface

Public Structure content
    Public dateCreated As Date
    Public title As String
    Public description As String
End Structure
