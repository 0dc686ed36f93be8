' Converts objects to XML held in a string, a file, a stream or an XmlNode, and turns XML from a
' string, stream or node back into objects. Every path gets its XmlSerializer from
' GetXmlSerializer, which caches one serializer per key in a shared Hashtable so repeated calls
' for the same key reuse it. All writers indent with one tab per level and switch namespace output
' off, paired with an empty namespace set. The XmlNode variant goes through the stream variant and
' a MemoryStream before copying the result into the node.
Imports System
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Namespace LibsTrizProduct
''' <summary>
''' 将对象序列化为XML或者从XML反序列化为对象的通用类。
''' </summary>
Public Class cXmlUtility
    Inherits Object

    ''' <summary>
    ''' Serializer cache shared by all calls; entries are only added, so it grows by one serializer
    ''' per distinct key built in GetXmlSerializer.
    ''' </summary>
    Private Shared _XmlSerializers As Hashtable = New Hashtable
    ''' <summary>
    ''' The writers have Namespaces off, so the serializer must declare none (no xmlns:xsi).
    ''' </summary>
    Private Shared _NoNamespaces As XmlSerializerNamespaces = New XmlSerializerNamespaces(New XmlQualifiedName() {XmlQualifiedName.Empty})
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '将对象序列化为XML字符串。
    Public Shared Function Serialize(ByVal nObject As Object) As String

        ' The invariant culture keeps culture-dependent text the same on every machine; a
        ' StringWriter reports UTF-16, so the XML declaration names utf-16.
        Dim sw As New StringWriter(System.Globalization.CultureInfo.InvariantCulture)
        ' The serializer follows the runtime type, so a derived object is written as its own type;
        ' a Nothing object throws here.
        Dim xs As XmlSerializer = GetXmlSerializer(nObject.GetType)
        Dim xtw As XmlTextWriter = New XmlTextWriter(sw)

        xtw.Formatting = Formatting.Indented
        xtw.IndentChar = ControlChars.Tab
        xtw.Indentation = 1
        xtw.Namespaces = False
        xs.Serialize(xtw, nObject, _NoNamespaces)

        Serialize = sw.ToString

    End Function
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '将对象序列化为XML文件。
    Public Shared Sub Serialize(ByVal nObject As Object, ByVal nFilePath As String)

        Dim xs As XmlSerializer = GetXmlSerializer(nObject.GetType)
        ' StreamWriter uses UTF-8 by default and overwrites any existing file at nFilePath.
        Dim sw As StreamWriter = New StreamWriter(nFilePath)
        Dim xtw As XmlTextWriter = New XmlTextWriter(sw)

        xtw.Formatting = Formatting.Indented
        xtw.IndentChar = ControlChars.Tab
        xtw.Indentation = 1
        xtw.Namespaces = False

        Try
            xs.Serialize(xtw, nObject, _NoNamespaces)
        Finally
            ' Closing the StreamWriter flushes the XML to the file, and frees it also when Serialize fails.
            sw.Close()
        End Try

    End Sub
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '将对象序列化为XML流。
    Public Shared Sub Serialize(ByVal nObject As Object, ByVal nStream As Stream)

        Dim xs As XmlSerializer = GetXmlSerializer(nObject.GetType)
        ' The text is written as UTF-16; nStream is not closed here, so the caller keeps ownership
        ' of it.
        Dim xtw As XmlTextWriter = New XmlTextWriter(nStream, System.Text.Encoding.Unicode)

        xtw.Formatting = Formatting.Indented
        xtw.IndentChar = ControlChars.Tab
        xtw.Indentation = 1
        xtw.Namespaces = False

        xs.Serialize(xtw, nObject, _NoNamespaces)

    End Sub
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '将对象序列化为XML节点。
    Public Shared Sub Serialize(ByVal nObject As Object, ByVal nXmlNode As XmlNode)

        ' Writing to a MemoryStream first lets the XML be read back and inserted as markup into
        ' the node.
        Dim nStream As New MemoryStream
        Serialize(nObject, nStream)

        ' Writing left the position at the end, so the stream must be rewound before reading or
        ' the reader sees nothing.
        nStream.Position = 0
        Dim xtr As New XmlTextReader(nStream)

        ' MoveToContent skips the XML declaration and whitespace, so ReadOuterXml returns just the
        ' root element, which replaces all existing children of nXmlNode.
        xtr.MoveToContent()
        nXmlNode.InnerXml = xtr.ReadOuterXml
        nStream.Close()

    End Sub
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '将XML转化为对象。
    Public Shared Function Deserialize(ByVal nTypeString As String, ByVal nTypeRef As Type, ByVal nXmlString As String) As Object

        ' nTypeString only forms part of the cache key; the serializer is always built from
        ' nTypeRef.
        Dim xs As XmlSerializer = GetXmlSerializer(nTypeString, nTypeRef)
        Dim sr As StringReader = New StringReader(nXmlString)

        ' Malformed XML or a root element that does not match nTypeRef makes XmlSerializer throw
        ' InvalidOperationException.
        Deserialize = xs.Deserialize(sr)

    End Function
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '将XML转化为对象。
    Public Shared Function Deserialize(ByVal nTypeString As String, ByVal nTypeRef As Type, ByVal nStream As Stream) As Object

        Dim xs As XmlSerializer = GetXmlSerializer(nTypeString, nTypeRef)
        ' Reading starts at the stream's current position, and the stream stays open afterwards.
        Deserialize = xs.Deserialize(nStream)

    End Function
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '将XML转化为对象。
    Public Shared Function Deserialize(ByVal nTypeString As String, ByVal nTypeRef As Type, ByVal nXmlNode As XmlNode) As Object

        Dim xs As XmlSerializer = GetXmlSerializer(nTypeString, nTypeRef)

        Return xs.Deserialize(New XmlNodeReader(nXmlNode))

    End Function
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '获得XmlSerializer对象,其中使用了XmlSerializer的二进制缓冲技术以增加处理的速度。
    Private Shared Function GetXmlSerializer(ByVal nTypeString As String, ByVal nTypeRef As Type) As XmlSerializer

        Dim nKey As String
        Dim xs As XmlSerializer

        ' For example, "A" with a type named Ns.Foo gives the key "ANs.Foo", a separate entry from
        ' the "Ns.FooNs.Foo" used by Serialize, so one type can end up with two cached
        ' serializers.
        nKey = nTypeString + nTypeRef.ToString
        ' Hashtable returns Nothing for a missing key, which drives the creation branch below.
        xs = _XmlSerializers.Item(nKey)

        If IsNothing(xs) Then
            ' Building an XmlSerializer is costly because it generates code for the type, which is
            ' why instances are cached and reused.
            xs = New XmlSerializer(nTypeRef)
            _XmlSerializers.Add(nKey, xs)
        End If

        Return xs

    End Function
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------
    '获得XmlSerializer对象。
    Private Shared Function GetXmlSerializer(ByVal nType As Type) As XmlSerializer

        ' The type name serves as both the prefix and the type part of the key, so System.String
        ' maps to "System.StringSystem.String".
        Return GetXmlSerializer(nType.ToString, nType)

    End Function

End Class
End Namespace
