''' <summary>
''' Keeps a list of horse names in DataGridView1, saved one name per line in HorseList.dat in the
''' working folder, and searches text pasted into TextBox1 for those names. On load a page request
''' checks that the network can be reached, and then OpenDataIn1 fills and sorts the grid. Button1
''' validates a new name and adds it in uppercase. UpdateCells and OpenDataOut1 tidy the grid and
''' rewrite the file after edits, on focus loss and on exit. Button4 copies every listed name that
''' occurs in TextBox1 into DataGridView2; Button5, Button6 and Button8 then select the chosen
''' runner's first, next and previous occurrence, sharing the Prev history and PrevCnt. On exit the
''' user confirms, and a Yes answer makes CopyFile write a per-day backup copy.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Loop index used by the methods below instead of a local variable, so any method's loop
    ''' overwrites the value another method last left.
    ''' </summary>
    Dim F As Integer
    Dim K As Integer
    Dim Count As Integer
    ''' <summary>
    ''' Holds each line read by OpenDataIn1, indexed by Count, with 10001 slots.
    ''' </summary>
    Dim Horse(10000) As String
    Dim Found(5000) As String
    Dim CntCell As Integer
    Dim Cel As String
    Dim StrChk As String
    ''' <summary>
    ''' Holds an InStr result, a 1-based position or 0 for no match, stored as text and converted
    ''' back by the comparisons with 0 and by CInt.
    ''' </summary>
    Dim FindIt As String
    ''' <summary>
    ''' Button4 sets this to 1 before its scan and to 2 once any name matches, so 1 afterwards means
    ''' nothing was found.
    ''' </summary>
    Dim chkdigit As Integer = 1
    ''' <summary>
    ''' 1-based positions of each match selected by Find and Next, in the order they were shown;
    ''' Prev(PrevCnt - 1) is the current selection.
    ''' </summary>
    Dim Prev(5000) As Integer
    Dim PrevCnt As Integer = 0

    Private Function RequestWebData(ByVal pstrURL As String) As String
        'Request the HTML document.
        Dim ourRequest As System.Net.WebRequest = System.Net.WebRequest.Create(pstrURL)
        ' GetResponse raises WebException when the request fails, and Form1_Load relies on that to
        ' detect being offline.
        Dim ourResponse As System.Net.WebResponse = ourRequest.GetResponse()

        'Get a stream from the response.
        Dim ourStream As New System.IO.StreamReader(ourResponse.GetResponseStream())
        ' Reads the whole response body into one string.
        Dim HTMLData As String = ourStream.ReadToEnd

        'Close the stream and the response.
        ourStream.Close()
        ourResponse.Close()

        'Return the HTML document.
        Return HTMLData
    End Function

 
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check if firewall enabled
        Try
            ' The page content is never used; only whether the request succeeds matters.
            Dim HTML1 As String
            'Get the HTML document and look for the text.
            HTML1 = RequestWebData("http://www.horse-tracker.example/help.html")
        Catch ex As System.Net.WebException
            ' A WebException, such as an unreachable host or an HTTP error status, shows the
            ' message, and End stops the program before the list is loaded.
            MsgBox("This software will not work offline." & vbCr & "Please ensure it is enabled in your firewall.", , "Error: RalneZa Horse2Follow")
            End
        End Try


        ' The grid must be filled before the count label below is set.
        OpenDataIn1()
        Label4.Text = DataGridView1.Rows.Count

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start("www.horse-tracker.example/help.html")
    End Sub

    Private Sub RalneZaRacingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RalneZaRacingToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.racing-tips.example")
    End Sub

    Private Sub RalneZaPokerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RalneZaPokerToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.poker-tips.example")

    End Sub

    Private Sub RalneZaForumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RalneZaForumToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.racing-tips.example/forum")

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("RalneZa Racing Horses2Follow(c)" & vbCr & "RalneZa(tm) 2006" & vbCr & "www.racing-tips.example", , "RalneZa Limited")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' The list is saved before the question, so the file is written even when the user answers
        ' No.
        UpdateCells()
        OpenDataOut1()

        Dim askForBackup As MsgBoxResult
        askForBackup = MsgBox("Confirm Exit & Backup?", MsgBoxStyle.YesNo, "RalneZa Horses2Follow")
        ' No leaves the program running; Yes backs up the file and ends the program.
        If askForBackup = MsgBoxResult.No Then
            Exit Sub
        Else
            CopyFile()
            End
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://adfarm.mediaplex.com/ad/ck/46017")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim HorseNo As Integer
        Button4.Enabled = True

        ' VB compares Nothing as an empty string, so this is true for an empty box.
        If TextBox3.Text = Nothing Then
            TextBox3.Focus()
            Exit Sub

        End If

        '#### Start of Section ####
        '### Check first char of horse name isn't 'space' 
        For F = 1 To 25
            ' Only the first pass can match: if the first character is not a space, no longer
            ' prefix can equal Space(F) either, so " Arkle" is rejected at F = 1.
            If Mid(TextBox3.Text, 1, F) = Space(F) Then
                MsgBox("You can not start with a SPACE(s)", , "ERROR")
                Exit Sub

            End If

        Next

        'convert to upper to enable checking of one input at a time.
        Dim ToUPP As String = Nothing
        ' Grid names are stored in uppercase, so comparing the uppercased input makes the
        ' duplicate check ignore case: "red rum" is rejected when "RED RUM" is listed.
        ToUPP = TextBox3.Text.ToUpper
        CntCell = DataGridView1.Rows.Count
        For F = 0 To CntCell - 1
            Cel = DataGridView1.Rows(F).Cells(0).Value

            If ToUPP = Cel Then
                MsgBox("Horse already listed.", , "RalneZa Horses2Follow")
                Exit Sub

            End If

        Next

        '### Check that characters are valid ###

        'converts horse name to ascii and checks each character is in the printable range. If not warning will be shown.
        Dim Txt As Char
        For K = 1 To Len(TextBox3.Text)
            Txt = CChar(Mid(TextBox3.Text, K, 1))

            ' Accepts character codes 32 through 125 only, so a tab (9) or a tilde (126) is
            ' refused.
            If Asc(Txt) < 32 Or (Asc(Txt) > 125) Then
                MsgBox("Invalid Character in System Name", , "Error:")
                Exit Sub

            End If

        Next

        '### End of Section ###
        'convert to upper to enable checking of one input at a time.
        DataGridView1.Rows.Add(TextBox3.Text.ToUpper)
        ' Sorting moves the new row, so its index is found again by name below.
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        'Loop search and display - function to locate row where text is placed
        ToUPP = TextBox3.Text.ToUpper

        'Loop search and display - function to locate row where text is placed (also used for sorting)
        CntCell = DataGridView1.Rows.Count
        ' The duplicate check keeps names unique, so one row matches; adding "ARKLE" to "BEST
        ' MATE" and "DESERT ORCHID" sorts it to index 0.
        For F = 0 To CntCell - 1
            Cel = DataGridView1.Rows(F).Cells(0).Value
            If ToUPP = Cel Then
                HorseNo = F

            End If

        Next
        'set current row to display to 1st cell
        DataGridView1.CurrentCell = DataGridView1(0, HorseNo)

        'Clear text box and place cursor in text box
        'set next item to add
        TextBox3.Clear()
        TextBox3.Focus()
        Label4.Text = DataGridView1.Rows.Count

        ' Each added name is written to the file at once.
        OpenDataOut1()

    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Also runs when UpdateCells itself rewrites a cell, which is why that method writes only
        ' values that differ.
        UpdateCells()

    End Sub

    Private Sub DataGridView1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.LostFocus
        UpdateCells()
        ' Leaving the grid saves any edits made in it.
        OpenDataOut1()

    End Sub
    ''' <summary>
    ''' Removes rows whose name is empty, uppercases every name, then refreshes the count label.
    ''' </summary>
    Private Sub UpdateCells()
        '### Check for null and convert to uppercase ###
Start:

        CntCell = DataGridView1.Rows.Count
        For F = 0 To CntCell - 1
            Cel = DataGridView1.Rows(F).Cells(0).Value

            'Remove rows with empty entries
            If Cel = Nothing Then
                DataGridView1.Rows.RemoveAt(F)
                ' Removing a row shifts the later rows up and leaves CntCell stale, so the scan
                ' restarts from the top, removing one empty row per pass.
                GoTo Start
            End If

        Next

        CntCell = DataGridView1.Rows.Count

        For F = 0 To CntCell - 1
            Cel = DataGridView1.Rows(F).Cells(0).Value

            'convert to uppercase
            Cel = Cel.ToUpper
            ' Writing a cell raises CellValueChanged, which calls UpdateCells again; writing only
            ' changed values ends that recursion once every name is uppercase.
            If DataGridView1.Rows(F).Cells(0).Value <> Cel Then DataGridView1.Rows(F).Cells(0).Value = Cel
        Next

        Label4.Text = DataGridView1.Rows.Count
        Button4.Enabled = True

    End Sub


    ''' <summary>
    ''' Same save and confirmation as the Exit menu item, but a No answer cancels the close.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        UpdateCells()
        OpenDataOut1()

        Dim askForBackup As MsgBoxResult
        askForBackup = MsgBox("Confirm Exit & Backup?", MsgBoxStyle.YesNo, "RalneZa Horses2Follow")
        If askForBackup = MsgBoxResult.No Then
            ' Cancel keeps the form open.
            e.Cancel = True
            Exit Sub
        Else
            CopyFile()

        End If

    End Sub

    ''' <summary>
    ''' Fills DataGridView1 from HorseList.dat, one row per line, then sorts it.
    ''' </summary>
    Private Sub OpenDataIn1()

        Dim IOFileNum As Integer
        IOFileNum = 4
        Count = 0

        ' Opening in Append mode and closing creates an empty file when none exists, so the Input
        ' open below does not fail on the first run.
        FileOpen(IOFileNum, "HorseList.dat", OpenMode.Append)
        FileClose(IOFileNum)

        FileOpen(1, "HorseList.dat", OpenMode.Input)
        Do Until EOF(1)
            Horse(Count) = LineInput(1)
            ' A blank line reads as an empty string and is stored as a single space, so the row
            ' still gets a value.
            If Horse(Count) = Nothing Then
                Horse(Count) = " "

            End If

            DataGridView1.Rows.Add()
            ' Count indexes both Horse and the grid rows, which assumes the grid starts empty.
            DataGridView1.Rows(Count).Cells(0).Value = Horse(Count)
            Count = Count + 1
        Loop
        FileClose(1)

        ' Sorting keeps the grid in the same order that Button1 maintains.
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

    End Sub

    ''' <summary>
    ''' Rewrites HorseList.dat from the grid, or deletes it when the grid is empty.
    ''' </summary>
    Private Sub OpenDataOut1()
        Dim IOFileNum As Integer

        ''Delete file if no data exists
        If DataGridView1.Rows.Count = Nothing Then
            System.IO.File.Delete("HorseList.dat")
            Exit Sub
        End If


        IOFileNum = 3
        ' Append-then-close makes sure the file exists before it is reopened.
        FileOpen(IOFileNum, "HorseList.dat", OpenMode.Append)
        FileClose(IOFileNum)

        IOFileNum = 2
        ' Output mode truncates the file, so it ends up holding exactly the current rows, one per
        ' line in grid order.
        FileOpen(IOFileNum, "HorseList.dat", OpenMode.Output)

        For F = 0 To DataGridView1.Rows.Count - 1
            PrintLine(IOFileNum, DataGridView1.Rows(F).Cells(0).Value)
        Next

        FileClose(IOFileNum)

    End Sub

    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        Label4.Text = DataGridView1.Rows.Count
        Button4.Enabled = True

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Any Find runners click discards the history and disables Previous.
        PrevCnt = 0
        ' Discards the Next/Previous history and leaves 501 empty slots, so Previous waits for Find.
        ReDim Prev(500)
        Button8.Enabled = False
        TextBox1.Select(0, 0)

        'If already executed then exit
        If DataGridView2.Rows.Count > 0 Then
            Exit Sub
        End If

        StrChk = Nothing
        chkdigit = 1
        FindIt = Nothing

        For F = 0 To DataGridView1.Rows.Count - 1
            StrChk = DataGridView1.Rows(F).Cells(0).Value
            ' A text compare ignores case and matches any substring, so "ARKLE" is found inside
            ' "arkle's".
            FindIt = InStr(TextBox1.Text, StrChk, CompareMethod.Text)
            If FindIt <> 0 Then
                DataGridView2.Rows.Add(StrChk)
                chkdigit = 2

            End If
        Next

        If chkdigit = 1 Then
            MsgBox("No Horses Found", , "Horses2Follow")
            Button4.Enabled = False
            Exit Sub
        Else
            Button5.Enabled = True
            Button4.Enabled = False
        End If


    End Sub

    Private Sub TabPage4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Leave
        'reset and clear down variables and settings in 'runner tab'
        Button4.Enabled = True
        DataGridView2.Rows.Clear()
        Button6.Enabled = False
        Button5.Enabled = False
        Button8.Enabled = False


    End Sub


    ''' <summary>
    ''' Selects the first occurrence in TextBox1 of the runner chosen in DataGridView2.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim RowNumCur As Integer
        Dim Cel As String
        Button4.Enabled = False

        ' True when DataGridView2 has zero rows.
        If DataGridView2.Rows.Count = Nothing Then
            Exit Sub
        End If

        TextBox1.Focus()
        TextBox1.Select(0, 0)

        'Runners (start search from top of text)
        RowNumCur = DataGridView2.CurrentRow.Index

        Cel = DataGridView2.Rows(RowNumCur).Cells(0).Value
        ' With no start argument the search begins at position 1, so repeated clicks always find
        ' the same first match.
        FindIt = InStr(TextBox1.Text, Cel, CompareMethod.Text)

        'Check if horse is found
        If FindIt = 0 Then
            MsgBox(Cel & " not found")
            Exit Sub
        Else
            ' Appends the position, so clicking Find again adds another entry for the same match.
            Prev(PrevCnt) = FindIt
            PrevCnt = PrevCnt + 1

        End If

        ' InStr positions are 1-based and Select is 0-based: a match at 1 selects from 0 for the
        ' name's length.
        TextBox1.Select(CInt(FindIt - 1), Len(Cel))
        TextBox1.ScrollToCaret()
        Button6.Enabled = True
        Button8.Enabled = True

    End Sub

    ''' <summary>
    ''' Selects the chosen runner's next occurrence after the current selection.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim RowNumCur As Integer
        Dim Cel As String
        Button4.Enabled = False

        If DataGridView2.Rows.Count = Nothing Then
            Exit Sub
        End If

        TextBox1.Focus()

        'Runners (start search from last selection of text)
        RowNumCur = DataGridView2.CurrentRow.Index
        Cel = DataGridView2.Rows(RowNumCur).Cells(0).Value
        ' SelectionStart + 1 is the 1-based start of the current match, and + 2 begins one
        ' character later to skip it; a selection at 0-based 10 makes the search start at 12.
        FindIt = InStr((TextBox1.SelectionStart + 2), TextBox1.Text, Cel, CompareMethod.Text)
        If FindIt = 0 Then
            MsgBox("No more " & Cel & " found", , "RalneZa Horses2Follow")
            ' Next stays disabled at the last match until Previous or Find enables it again.
            Button6.Enabled = False
            Exit Sub

        Else
            TextBox1.Select(CInt(FindIt - 1), Len(Cel))
            TextBox1.ScrollToCaret()
            Prev(PrevCnt) = FindIt
            PrevCnt = PrevCnt + 1

        End If

    End Sub

    ''' <summary>
    ''' Copies HorseList.dat into a Backups folder under the working directory, one copy per day of
    ''' the month.
    ''' </summary>
    Private Sub CopyFile()

        Dim Dayofmth As Integer = Date.Now.Day
        Dim InputFile As String
        Dim Print As String
        Dim OutputFile As String

        InputFile = "HorseList.dat"
        ' Str gives a positive number a leading space. Day 7
        ' gives " 7", so the backup is named " 7HorseList.dat". Only 31 names occur, and each
        ' overwrites the file from the same day of an earlier month.
        Print = Str(Dayofmth)
        OutputFile = ".\Backups\" & Print & "HorseList.dat"

        ' A FileNotFoundException is ignored so exiting continues; other IO errors still
        ' propagate.
        Try

            ' CreateDirectory does nothing when the folder already exists.
            System.IO.Directory.CreateDirectory(".\Backups\")
            If System.IO.File.Exists(InputFile) = True Then
                ' File.Copy without the overwrite flag fails if the target exists, so the same
                ' day's older backup is deleted first.
                System.IO.File.Delete(OutputFile)
                System.IO.File.Copy(InputFile, OutputFile)
            Else
                System.IO.File.Create(OutputFile).Close()
                System.IO.File.Copy(InputFile, OutputFile)
            End If

        Catch Exc As System.IO.FileNotFoundException

        End Try

    End Sub

    ''' <summary>
    ''' Clears the pasted text and runner list and returns the search buttons and history to their
    ''' starting state.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        TextBox1.Clear()
        DataGridView2.Rows.Clear()
        Button4.Enabled = True
        Button5.Enabled = False
        Button6.Enabled = False
        Button8.Enabled = False
        PrevCnt = 0
        ReDim Prev(500)

    End Sub

    ''' <summary>
    ''' Steps back through the Prev history and reselects the earlier occurrence.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim RowNumCur As Integer
        Dim Cel As String
        Button4.Enabled = False

        If DataGridView2.Rows.Count = Nothing Then
            Exit Sub
        End If

        Button6.Enabled = True
        TextBox1.Focus()
        RowNumCur = DataGridView2.CurrentRow.Index
        Cel = DataGridView2.Rows(RowNumCur).Cells(0).Value

        'get previous found horse
        If PrevCnt < 2 Then
            FindIt = Prev(0)
        Else
            FindIt = Prev(PrevCnt - 2)
            PrevCnt = PrevCnt - 1
        End If

        ' Uses the current runner's length, which matches the stored positions because choosing
        ' another runner clears the history.
        TextBox1.Select(CInt(FindIt - 1), Len(Cel))
        TextBox1.ScrollToCaret()

    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' After new text, Find runners is enabled again, though it builds no new list until
        ' DataGridView2 is empty.
        Button4.Enabled = True

    End Sub

    
    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' Choosing a runner clears the history so that Previous cannot jump to another runner's
        ' positions; Find must be used before Next or Previous.
        Button8.Enabled = False
        Button6.Enabled = False
        PrevCnt = 0
        ReDim Prev(500)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        System.Diagnostics.Process.Start("http://www.horse-tracker.example/redirect/betfair25/b25.html")
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Opens the same page as Button3.
        System.Diagnostics.Process.Start("http://www.horse-tracker.example/redirect/betfair25/b25.html")
    End Sub
End Class
