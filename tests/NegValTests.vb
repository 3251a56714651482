' Exercises the Table O page of the negotiated values form, using three areas seeded into TableO
' for a fresh WIA user. WithAreas creates the user, inserts the rows, logs on and runs the test
' body. Whether the body passes or not, it then deletes the rows and the user. Each test opens the
' form through Session.Open and switches to the Table O tab before it reads any fields.
Imports MileVex
Imports ZalleTia

''' <summary>
''' frmNegVal's Table O: browsing the local areas and saving the values typed, for a throwaway WIA
''' user with three local areas of its own (deleted afterwards).
''' </summary>
Public Class NegValTests

    Private Shared Function OpenNegVal(ByVal main As frmMain) As frmNegVal
        Dim f As frmNegVal = DirectCast(Session.Open(main, "Negotiated Values"), frmNegVal)
        ' The values are read from the Table O tab, so it must be selected before any field is
        ' checked.
        f.tcTableAtoO.SelectedTab = f.tpTableO
        Return f
    End Function

    Private Shared Sub WithAreas(ByVal test As Action(Of frmMain))
        Dim name As String = UserTests.AddUser("negval123")
        Try
            ' Cross joins the new user with three literal rows, inserted in the order B, A, C; the
            ' values are strings, in the same form the text boxes show them.
            Db.Execute("Metadata Instance", "INSERT INTO WIAData.TableO (UserID, LocalAreaName, ETAAssignedNumber, O1, O9, O14) " &
                "SELECT u.UserID, a.Name, a.ETA, a.O1, a.O9, a.O14 FROM Users u, (SELECT 'Area B' AS Name, '20002' AS ETA, '12' AS O1, '70' AS O9, '68.4' AS O14 " &
                "UNION ALL SELECT 'Area A', '10001', '5', '71', '72.0' UNION ALL SELECT 'Area C', '30003', '9', '69', '66.1') a WHERE u.UserName = @p0", name)
            Dim main As frmMain = Session.LogOn(name, "negval123")
            test(main)
            main.Dispose()
        Finally
            ' The TableO delete finds its rows through the user's name, so it must run before
            ' DeleteUser removes that user.
            Db.Execute("Metadata Instance", "DELETE FROM WIAData.TableO WHERE UserID IN (SELECT UserID FROM Users WHERE UserName = @p0)", name)
            UserTests.DeleteUser(name)
        End Try
    End Sub

    <Fact>
    Public Sub NavigationMovesThroughTheAreasAndStopsAtTheEnds()
        WithAreas(Sub(main)
                      Dim f As frmNegVal = OpenNegVal(main)
                      Assert.True(f.btnSaveTableO.Visible)
                      ' Area A is shown first although it was inserted second, so the form orders
                      ' the areas itself.
                      Assert.Equal("1 of 3", f.txtRowNum.Text)
                      Assert.Equal("Area A - 10001", f.cbETA.Text)
                      Assert.Equal({"5", "71", "72.0"}, {f.txtO1.Text, f.txtO9.Text, f.txtO14.Text})
                      f.btnPrev.PerformClick()
                      ' Prev on the first row stays there instead of wrapping round.
                      Assert.Equal("1 of 3", f.txtRowNum.Text)
                      f.btnNext.PerformClick()
                      Assert.Equal("Area B - 20002", f.cbETA.Text)
                      Assert.Equal("70", f.txtO9.Text)
                      f.btnLast.PerformClick()
                      ' Next after Last stays on row 3, the other end.
                      f.btnNext.PerformClick()
                      Assert.Equal("3 of 3", f.txtRowNum.Text)
                      Assert.Equal("Area C - 30003", f.cbETA.Text)
                      Assert.Equal("69", f.txtO9.Text)
                      f.btnFirst.PerformClick()
                      ' First puts the combo back on its first item, index 0.
                      Assert.Equal(0, f.cbETA.SelectedIndex)
                  End Sub)
    End Sub

    <Fact>
    Public Sub SavedValuesShowAgainAndANonNumberIsRefused()
        WithAreas(Sub(main)
                      Dim f As frmNegVal = OpenNegVal(main)
                      f.btnNext.PerformClick()
                      ' O9 takes a decimal and O56 takes free text; both are saved for Area B.
                      f.txtO9.Text = "75.5"
                      f.txtO56.Text = "Job seekers served"
                      Using d As New Dialogs()
                          f.btnSaveTableO.PerformClick()
                          Assert.EndsWith("Table O values saved successfully.", d.Seen.Single())
                      End Using
                      f.btnFirst.PerformClick()
                      ' Moving away and back reloads the fields, so 75.5 shows the value was saved
                      ' and not just left in the box.
                      f.btnNext.PerformClick()
                      Assert.Equal("75.5", f.txtO9.Text)

                      f.txtO9.Text = "abc"
                      Using d As New Dialogs()
                          f.btnSaveTableO.PerformClick()
                          Assert.Equal("Table O: Table O values must be numbers. 'abc' is not a number.", d.Seen.Single())
                      End Using

                      ' A fresh form reads from the database. O9 still at 75.5 means the refused
                      ' save changed nothing, and O14 keeps its seeded 68.4.
                      f = OpenNegVal(main)
                      f.btnNext.PerformClick()
                      Assert.Equal({"75.5", "Job seekers served", "68.4"}, {f.txtO9.Text, f.txtO56.Text, f.txtO14.Text})
                  End Sub)
    End Sub

End Class
