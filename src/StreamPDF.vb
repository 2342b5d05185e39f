' Turns XML text into PDF bytes in two passes: an XSLT stylesheet writes its output to memory,
' then Apache FOP renders that output as PDF. The private helpers convert between .NET bytes and
' the signed bytes used by the Java stream types.
Imports System.Xml

Imports System.Xml.Xsl

Imports System.IO
Imports java.io
Imports java.net
Imports org.apache.commons.logging

Imports org.apache.fop.apps
Imports org.xml.sax

Public Class StreamPDF
    ''' <summary>
    ''' XMLFile is parsed as XML content, not opened as a path, while XSLTFile is loaded as a
    ''' stylesheet location.
    ''' </summary>
    Public Shared Function XMLtoPDF(ByVal XMLFile As String, ByVal XSLTFile As String) As Byte()
        Dim transformer As New XslCompiledTransform()
        transformer.Load(XSLTFile, New XsltSettings(False, True), New XmlUrlResolver())

        Dim XMLDoc As New XmlDocument()
        ' With no resolver, parsing never fetches external entities or DTDs.
        XMLDoc.XmlResolver = Nothing
        XMLDoc.LoadXml(XMLFile)

        Dim ms As New MemoryStream()

        XsltSettings.TrustedXslt.EnableScript = True

        'transform in html
        transformer.Transform(XMLDoc, Nothing, ms)

        'transform da html a pdf
        Dim SbyteArr As SByte() = ToSByteArray(ms.ToArray())
        Dim source As New InputSource(New ByteArrayInputStream(SbyteArr))

        Dim out As New ByteArrayOutputStream()

        Dim fopDriver As New Driver(source, out)
        fopDriver.setRenderer(Driver.RENDER_PDF)
        fopDriver.run()
        Dim buffer As Byte() = ToByteArray(out.toByteArray())

        Return buffer
    End Function
    ''' <summary>
    ''' BlockCopy copies raw bits, so byte 200 becomes sbyte -56 and converts back to 200 unchanged.
    ''' </summary>
    Private Shared Function ToSByteArray(ByVal source As Byte()) As SByte()
        Dim result(source.Length - 1) As SByte
        Buffer.BlockCopy(source, 0, result, 0, source.Length)
        Return result
    End Function
    Private Shared Function ToByteArray(ByVal source As SByte()) As Byte()
        Dim result(source.Length - 1) As Byte
        Buffer.BlockCopy(source, 0, result, 0, source.Length)
        Return result
    End Function
End Class
