Imports System.IO
Imports System.Xml
Imports System.Xml.Xsl

''' <summary>
''' Turns a DataSet into a recordset file: the DataSet's XML, named after the database, is run
''' through the XSL file, and the result is written to the recordset file. Returns 1 when the
''' file was written.
''' </summary>
Public Class ConvertToRs

    Public Function GetADORS(ByVal ds As DataSet, ByVal strDBName As String, ByVal strXSLFileName As String, ByVal strRSFileName As String) As Long
        ds.DataSetName = strDBName
        Dim objXSL As New XslCompiledTransform
        objXSL.Load(strXSLFileName)
        Using objWriter As XmlWriter = XmlWriter.Create(strRSFileName, objXSL.OutputSettings)
            objXSL.Transform(XmlReader.Create(New StringReader(ds.GetXml())), objWriter)
        End Using
        Return 1
    End Function

End Class
