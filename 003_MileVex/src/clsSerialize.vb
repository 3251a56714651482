Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Public Class clsSerialize

    ''' <summary>
    ''' Writes the object with BinaryFormatter; FileMode.Create overwrites any existing file, and
    ''' FileShare.None blocks other access while writing.
    ''' </summary>
    Public Shared Sub serializeUserVariables(ByVal objUserVar As UserVariables, ByVal strFile As String)
        Try
            Dim formatter As IFormatter = New BinaryFormatter()
            Using objStream As Stream = New FileStream(strFile, FileMode.Create, FileAccess.Write, FileShare.None)
                formatter.Serialize(objStream, objUserVar)
            End Using

        Catch ex As Exception
            ' Errors are reported through clsExceptionHandler and not rethrown, so the caller gets
            ' no sign that the write failed.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.SERIALIZE_OPERATION_FAILURE, "Error while serializing the user variables.")
        End Try
    End Sub

    Public Shared Function deSerializeUserVariables(ByVal strFile As String) As UserVariables
        Dim objRetUserVar As UserVariables
        Try
            Dim formatter As IFormatter = New BinaryFormatter()


            ' FileShare.Read lets other readers open the file at the same time, and Using closes
            ' the stream even when deserializing throws.
            Using objStream As Stream = New FileStream(strFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' CType throws if the file holds some other type, and that is caught below just
                ' like a missing file.
                objRetUserVar = CType(formatter.Deserialize(objStream), UserVariables)
            End Using
            Return objRetUserVar

        Catch ex As Exception
            ' After the report, control reaches End Function, so the caller receives Nothing.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DE_SERIALIZE_OPERATION_FAILURE, "Error de-serializing the user variables.")
        End Try
    End Function

    ''' <summary>
    ''' Follows the same pattern as serializeUserVariables, here for the report name and menu item
    ''' pair.
    ''' </summary>
    Public Shared Sub serializeReportParams(ByVal objReportParams As clsReportSer, ByVal strFile As String)
        Try
            Dim formatter As IFormatter = New BinaryFormatter()
            Using objStream As Stream = New FileStream(strFile, FileMode.Create, FileAccess.Write, FileShare.None)
                formatter.Serialize(objStream, objReportParams)
            End Using

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.SERIALIZE_OPERATION_FAILURE, "Error while serializing the report parameters.")

        End Try
    End Sub

    Public Shared Function deSerializeReportParams(ByVal strFile As String) As clsReportSer
        Dim objRetReportParams As clsReportSer
        Try
            Dim formatter As IFormatter = New BinaryFormatter()


            Using objStream As Stream = New FileStream(strFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                objRetReportParams = CType(formatter.Deserialize(objStream), clsReportSer)
            End Using
            Return objRetReportParams

        Catch ex As Exception
            ' As with the user variables, a failure yields Nothing once it has been reported.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DE_SERIALIZE_OPERATION_FAILURE, "Error de-serializing the report parameters.")
        End Try
    End Function


End Class

''' <summary>
''' The Serializable attribute is what lets BinaryFormatter write and read this class, and both
''' private fields are stored with it.
''' </summary>
<Serializable()> Public Class clsReportSer

    Private pvtRptName As String
    Private pvtMenuItem As String

    Public Property ReportName() As String
        Get
            Return pvtRptName
        End Get
        Set(ByVal Value As String)
            pvtRptName = Value
        End Set
    End Property

    Public Property MenuItem() As String
        Get
            Return pvtMenuItem
        End Get
        Set(ByVal Value As String)
            pvtMenuItem = Value
        End Set
    End Property

End Class
