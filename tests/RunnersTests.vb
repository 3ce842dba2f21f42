''' <summary>
''' Checks the runners tab, where pasted race text is searched for horses on the saved list. Each
''' test seeds the list with three names, fills TextBox1 and clicks Button4 through Search. It then
''' reads DataGridView2, the selection in TextBox1 or the returned message text. Button5, Button6
''' and Button8 step through occurrences of the selected horse, and Button7 clears.
''' </summary>
Public Class RunnersTests

    ''' <summary>
    ''' RED RUM appears twice in different case, ARKLE once and SEA BISCUIT never, and the other
    ''' names are not on the list.
    ''' </summary>
    Private Const Racecard As String = "14:30 Ascot: 1 Red Rum, 2 Desert Orchid, 3 Arkle. 15:00 Ascot: 1 red rum, 2 Shergar"

    Private Shared Function Runners(ByVal text As String) As Form1
        Dim form = Start("ARKLE", "RED RUM", "SEA BISCUIT")
        ShowTab(form, "TabPage4")
        Ctl(form, "TextBox1").Text = text
        Return form
    End Function

    Private Shared Function Search(ByVal form As Form1) As String
        Return Answer(Sub() Ctl(form, "Button4").PerformClick())
    End Function

    <Fact>
    Sub Search_ListsTheListedHorsesInTheTextInAnyCase()
        Using form = Runners(Racecard)
            Assert.Null(Search(form))
            Assert.Equal({"ARKLE", "RED RUM"}, Names(Ctl(form, "DataGridView2")))
            Assert.True(Ctl(form, "Button5").Enabled)
        End Using
    End Sub

    <Fact>
    Sub Search_WithNoListedHorse_SaysSoAndDisablesSearch()
        Using form = Runners("14:30 Ascot: 1 Shergar")
            Assert.Equal("No Horses Found", Search(form))
            Assert.Empty(Names(Ctl(form, "DataGridView2")))
            Assert.False(Ctl(form, "Button4").Enabled)
        End Using
    End Sub

    <Fact>
    Sub FindNextPrevious_StepThroughTheSelectedHorse()
        Using form = Runners(Racecard)
            Search(form)
            Dim found As DataGridView = Ctl(form, "DataGridView2")
            ' Row 1 of the sorted found list is RED RUM.
            found.CurrentCell = found(0, 1)
            Dim text As TextBox = Ctl(form, "TextBox1")
            ' Both occurrences are found though they differ in case, and each selection is 7
            ' characters, the length of RED RUM.
            Dim first = Racecard.IndexOf("Red Rum"), second = Racecard.IndexOf("red rum")
            Ctl(form, "Button5").PerformClick()
            Assert.Equal({first, 7}, {text.SelectionStart, text.SelectionLength})
            Assert.Null(Answer(Sub() Ctl(form, "Button6").PerformClick()))
            Assert.Equal({second, 7}, {text.SelectionStart, text.SelectionLength})
            ' A step past the last occurrence shows a message instead and disables Button6.
            Assert.Equal("No more RED RUM found", Answer(Sub() Ctl(form, "Button6").PerformClick()))
            Assert.False(Ctl(form, "Button6").Enabled)
            Ctl(form, "Button8").PerformClick()
            Assert.Equal({first, 7}, {text.SelectionStart, text.SelectionLength})
            ' Appending a second ARKLE and searching again rebuilds the found list before Button8
            ' is tried.
            text.Text = Racecard & ", 3 Arkle"
            Search(form)
            Ctl(form, "Button8").PerformClick()
            Assert.False(Ctl(form, "Button8").Enabled)
        End Using
    End Sub

    <Fact>
    Sub ClearAllAndLeavingTheTab_EmptyTheDiscoveredList()
        Using form = Runners(Racecard)
            Search(form)
            Ctl(form, "Button7").PerformClick()
            Assert.Equal("", Ctl(form, "TextBox1").Text)
            Assert.Empty(Names(Ctl(form, "DataGridView2")))
            Ctl(form, "TextBox1").Text = Racecard
            Search(form)
            ' The text box keeps its contents across the tab change, so returning and searching
            ' finds the same horses again.
            ShowTab(form, "TabPage3")
            Assert.Empty(Names(Ctl(form, "DataGridView2")))
            ShowTab(form, "TabPage4")
            Search(form)
            Assert.Equal({"ARKLE", "RED RUM"}, Names(Ctl(form, "DataGridView2")))
        End Using
    End Sub

    <Fact>
    Sub About_NamesTheProgramAndItsMaker()
        Using form = Start()
            Dim text = Answer(Sub() form.MainMenuStrip.Items("AboutToolStripMenuItem").PerformClick())
            Assert.Contains("Horses2Follow", text)
            Assert.Contains("RalneZa", text)
        End Using
    End Sub

End Class
