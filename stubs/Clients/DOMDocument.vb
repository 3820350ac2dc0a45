' Stand-in for the COM class MSXML2.DOMDocument, which is not to be had here: CreateObject finds this
' class by its ProgId. Load fetches a URL with HTTP GET through the default web proxy and parses it as XML.
Namespace MSXML2
    <System.Runtime.InteropServices.ProgId("MSXML2.DOMDocument")>
    Public Class DOMDocument
        Public [async] As Boolean = True
        Public resolveExternals As Boolean = True
        Private document As System.Xml.XmlDocument

        ''' <summary>Returns False on any network, HTTP or parse failure, as MSXML does.</summary>
        Public Function Load(ByVal url As String) As Boolean
            Try
                Dim loaded As New System.Xml.XmlDocument()
                If Not resolveExternals Then loaded.XmlResolver = Nothing
                Using client As New System.Net.WebClient()
                    loaded.Load(New System.IO.MemoryStream(client.DownloadData(url)))
                End Using
                document = loaded
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The loaded document's markup, or "" before a document is loaded.</summary>
        Public ReadOnly Property XML As String
            Get
                If document Is Nothing Then Return ""
                Return document.OuterXml
            End Get
        End Property
    End Class
End Namespace
