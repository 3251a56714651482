Imports System.Data.SqlClient
Imports MileVex
Imports Microsoft.Practices.EnterpriseLibrary.Data

''' <summary>
''' The program's data access as every job uses it: procedure calls through the data
''' configuration, read back with SqlClient's own readers, data sets, output parameters and errors.
''' </summary>
Public Class DataAccessTests

    ''' <summary>
    ''' Logon runs the user lookup procedure for the fixed WIA test user and hands over the password
    ''' only after Security.Encrypt. The caller owns the returned reader and must dispose it, as
    ''' both Using blocks below do.
    ''' </summary>
    Private Shared Function Logon(ByVal db As Database, ByVal password As String) As SqlDataReader
        Dim cmd As DBCommandWrapper = db.GetStoredProcCommandWrapper("spGetApplicationUser")
        cmd.AddInParameter("@pcUserName", DbType.AnsiString, "wiauser")
        cmd.AddInParameter("@pcPassword", DbType.AnsiString, Security.Encrypt(password))
        ' CType throws InvalidCastException if the configured provider hands back another reader
        ' type. The tests rely on SqlDataReader members such as HasRows.
        Return CType(db.ExecuteReader(cmd), SqlDataReader)
    End Function

    <Fact>
    Public Sub ReadersDataSetsAndScalarsComeBackTyped()
        Dim db As Database = DatabaseFactory.CreateDatabase("MetaData Instance")
        Using rdr As SqlDataReader = Logon(db, "wia2026")
            Assert.True(rdr.HasRows)
            Assert.True(rdr.Read())
            ' GetValue returns the boxed column value, so IsType checks that UserID arrives as
            ' Int32 and not as another numeric type.
            Assert.IsType(Of Integer)(rdr.GetValue(rdr.GetOrdinal("UserID")))
            Assert.Equal("WIA", rdr("ApplicationAbbrv"))
        End Using
        ' A wrong password still yields a reader, just one with no rows. A failed logon shows in
        ' HasRows, not as an exception.
        Using rdr As SqlDataReader = Logon(db, "wrong")
            Assert.False(rdr.HasRows)
        End Using

        Dim cmd As DBCommandWrapper = db.GetStoredProcCommandWrapper("spGetTreeNodes")
        cmd.AddInParameter("@pnApplicationID", DbType.Int32, 1)
        cmd.AddInParameter("@RoleID", DbType.Int32, 1)
        ' ExecuteDataSet fills one DataTable per result set, so a count of two means the procedure
        ' returns two result sets. A null ParentID in the first row marks a root node.
        Dim ds As DataSet = db.ExecuteDataSet(cmd)
        Assert.Equal(2, ds.Tables.Count)
        Assert.True(ds.Tables(0).Rows(0).IsNull("ParentID"))
        Assert.True(ds.Tables(1).Rows.Count > 0)

        cmd = db.GetStoredProcCommandWrapper("spGetRootNode")
        cmd.AddInParameter("@pnApplicationID", DbType.String, 1)
        ' ExecuteScalar returns the first column of the first row. It must match the NodeID of the
        ' first tree row, so both procedures agree on the root.
        Assert.Equal(ds.Tables(0).Rows(0)("NodeID"), db.ExecuteScalar(cmd))
    End Sub

    <Fact>
    Public Sub OutputParametersAndErrorsReachTheCaller()
        Dim db As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
        Dim cmd As DBCommandWrapper = db.GetStoredProcCommandWrapper("spADDnSaveAsDB")
        cmd.AddInParameter("@cApplicationAbbrv", DbType.String, "WIA")
        cmd.AddInParameter("@cFileName", DbType.String, "no good")
        cmd.AddInParameter("@nUserID", DbType.Int32, 1)
        cmd.AddInParameter("@cCommand", DbType.String, "NEW")
        ' Output sizes are declared up front: 1 for the flag and 1000 for the message. Their
        ' values are read through GetParameterValue only after ExecuteNonQuery returns.
        cmd.AddOutParameter("@blnSuccess", DbType.Boolean, 1)
        cmd.AddOutParameter("@cErrorMsg", DbType.String, 1000)
        db.ExecuteNonQuery(cmd)
        ' The name "no good" is refused through the outputs, not by an exception: success is False
        ' and the message is not empty.
        Assert.Equal(False, cmd.GetParameterValue("@blnSuccess"))
        Assert.NotEmpty(CStr(cmd.GetParameterValue("@cErrorMsg")))

        cmd = db.GetStoredProcCommandWrapper("spNoSuchProcedure")
        ' A call to a procedure that does not exist surfaces as a SqlException, and the first
        ' error's message names the procedure.
        Dim ex As SqlException = Assert.Throws(Of SqlException)(Sub() db.ExecuteNonQuery(cmd))
        Assert.Contains("spNoSuchProcedure", ex.Errors(0).Message)
    End Sub

End Class
