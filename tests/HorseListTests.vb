''' <summary>
''' Drives the main form through its horse list. Each test starts it in a fresh folder seeded with
''' HorseList.dat, works controls by name through the FormDriver helpers, and checks the grid, the
''' count in Label4 and the file on disk. Refusals and the exit prompt are checked by the
''' message-box text that Answer returns.
''' </summary>
Public Class HorseListTests

    ''' <summary>
    ''' Returns the text of the message box the click raises, or Nothing when the name is accepted
    ''' without one.
    ''' </summary>
    Private Shared Function Add(ByVal form As Form1, ByVal name As String) As String
        Ctl(form, "TextBox3").Text = name
        Return Answer(Sub() Ctl(form, "Button1").PerformClick())
    End Function

    <Fact>
    Sub Start_ShowsTheFileSortedWithItsCount()
        ' The file is written unsorted, so the grid order shows the form sorts on load.
        Using form = Start("SEA BISCUIT", "ARKLE", "RED RUM")
            Assert.Equal({"ARKLE", "RED RUM", "SEA BISCUIT"}, Names(Ctl(form, "DataGridView1")))
            Assert.Equal("3", Ctl(form, "Label4").Text)
        End Using
    End Sub

    <Fact>
    Sub Start_WithNoFile_CreatesItAndShowsAnEmptyList()
        Using form = Start()
            Assert.True(File.Exists("HorseList.dat"))
            Assert.Empty(Names(Ctl(form, "DataGridView1")))
            Assert.Equal("0", Ctl(form, "Label4").Text)
        End Using
    End Sub

    <Fact>
    Sub Add_StoresTheNameUppercaseSortedAndSaved()
        Using form = Start("SEA BISCUIT", "ARKLE")
            ShowTab(form, "TabPage3")
            Assert.Null(Add(form, "Red Rum"))
            Dim grid As DataGridView = Ctl(form, "DataGridView1")
            Assert.Equal({"ARKLE", "RED RUM", "SEA BISCUIT"}, Names(grid))
            ' RED RUM sorts between ARKLE and SEA BISCUIT, so the new row, which becomes current,
            ' is index 1.
            Assert.Equal(1, grid.CurrentCell.RowIndex)
            Assert.Equal("", Ctl(form, "TextBox3").Text)
            Assert.Equal("3", Ctl(form, "Label4").Text)
            Assert.Equal({"ARKLE", "RED RUM", "SEA BISCUIT"}, File.ReadAllLines("HorseList.dat"))
        End Using
    End Sub

    <Fact>
    Sub Add_RefusesAnEmptyBoxADuplicateALeadingSpaceAndAnInvalidCharacter()
        Using form = Start("ARKLE")
            ShowTab(form, "TabPage3")
            Assert.Null(Add(form, ""))
            ' Input is uppercased before the comparison, so "Arkle" collides with ARKLE.
            Assert.Equal("Horse already listed.", Add(form, "Arkle"))
            Assert.Equal("You can not start with a SPACE(s)", Add(form, " Shergar"))
            Assert.Equal("Invalid Character in System Name", Add(form, "Shergar~"))
            Assert.Equal({"ARKLE"}, Names(Ctl(form, "DataGridView1")))
            Assert.Equal({"ARKLE"}, File.ReadAllLines("HorseList.dat"))
        End Using
    End Sub

    <Fact>
    Sub EditAndDelete_StoreUppercaseDropRowsAndSaveOnLeavingTheGrid()
        Using form = Start("ARKLE", "RED RUM", "SEA BISCUIT", "SHERGAR")
            ShowTab(form, "TabPage3")
            Dim grid As DataGridView = Ctl(form, "DataGridView1")
            grid.Focus()
            Edit(grid, 0, "desert orchid")
            ' Clearing a cell removes its row. RED RUM at index 1 goes, and SHERGAR moves to index
            ' 2 for the delete below.
            Edit(grid, 1, "")
            Assert.Equal({"DESERT ORCHID", "SEA BISCUIT", "SHERGAR"}, Names(grid))
            grid.ClearSelection()
            grid.Rows(2).Selected = True
            ' The key goes through the grid's own handling of a DELETE press.
            grid.GetType().GetMethod("ProcessDataGridViewKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New KeyEventArgs(Keys.Delete)})
            Assert.Equal({"DESERT ORCHID", "SEA BISCUIT"}, Names(grid))
            Assert.Equal("2", Ctl(form, "Label4").Text)
            ' The edits reach the file when focus leaves the grid, and DoEvents lets that leave
            ' run before the file is read.
            Ctl(form, "TextBox3").Focus()
            Application.DoEvents()
            Assert.Equal({"DESERT ORCHID", "SEA BISCUIT"}, File.ReadAllLines("HorseList.dat"))
        End Using
    End Sub

    Private Shared Sub Edit(ByVal grid As DataGridView, ByVal row As Integer, ByVal text As String)
        grid.CurrentCell = grid(0, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    <Fact>
    Sub Exit_No_KeepsTheFormOpen_Yes_BacksTheListUp()
        ' There is no Using block, since the second answer closes the form itself.
        Dim form = Start("SEA BISCUIT", "ARKLE")
        Assert.Equal("Confirm Exit & Backup?", Answer(Sub() form.Close(), DialogResult.No))
        Assert.True(form.Visible)
        Answer(Sub() form.Close(), DialogResult.Yes)
        Assert.False(form.Visible)
        ' Str puts a leading space before the day, so on the 5th the backup is Backups/
        ' 5HorseList.dat.
        Assert.Equal({"ARKLE", "SEA BISCUIT"}, File.ReadAllLines("Backups/" & Str(Date.Now.Day) & "HorseList.dat"))
        Assert.Equal({"ARKLE", "SEA BISCUIT"}, File.ReadAllLines("HorseList.dat"))
    End Sub

End Class
