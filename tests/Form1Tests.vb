' Drives Form1 as a user would: shows it, sets its controls, presses its buttons and reads what it shows.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    Private Shared Function Shown() As Form1
        Dim f As New Form1()
        f.Show()
        ' DoEvents lets the new form handle its pending show and layout messages before any test
        ' reads its controls.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Ctl(f As Form, name As String) As Control
        ' Passing True also searches nested containers. Indexing with (0) throws when no control
        ' has that name, so a misspelt name fails the test at once.
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Press(f As Form, name As String)
        DirectCast(Ctl(f, name), Button).PerformClick()
        ' PerformClick raises the button's Click handler directly, and DoEvents then runs any
        ' messages the handler posted.
        Application.DoEvents()
    End Sub

    Private Shared Function Rows(f As Form) As String()
        ' Carriage returns are removed first, so CRLF and LF text split the same way. Empty
        ' entries are dropped, so a trailing newline adds no row.
        Return Ctl(f, "RichTextBox1").Text.Replace(vbCr, "").Split(New Char() {vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Function Percent(row As String) As String
        Return row.Split(","c)(1)
    End Function

    Private Shared Function Needed(rows As String()) As Integer
        ' Val reads the leading number of the percent field. If no row reaches 99.7, FindIndex
        ' gives -1 and Needed gives 0. A match at index 27 gives 28, which agrees with rows
        ' numbered from 1.
        Return Array.FindIndex(rows, Function(r) Val(Percent(r)) >= 99.7) + 1
    End Function

    ' The start's defaults: 13 kinds, complete mode, rough precision, 2200 yen.
    <Fact>
    Public Sub CalculateFillsTableResultBudgetAndGraph()
        Dim f = Shown()
        Press(f, "Button1")
        Dim table = Rows(f)
        Assert.Equal(130, table.Length)
        ' One purchase never completes two kinds, so 12 purchases never complete 13.
        For n = 1 To 12
            Assert.Equal(n & ",0.000", table(n - 1))
        Next
        Dim need = Needed(table)
        Dim result = Ctl(f, "lblKekka").Text
        Assert.Contains("99.7％の確率で手に入れるには " & need & " 回以上", result)
        Assert.Contains("13 回での入手確率：" & Percent(table(12)) & " %", result)
        Assert.Contains("28 回での確率：" & Percent(table(27)) & " %", result)
        Assert.Contains("35 回での確率：" & Percent(table(34)) & " %", result)
        ' The budget is 2200 per purchase times the purchases needed, formatted as currency; for
        ' example, 40 purchases would end with 88000 in that format.
        Assert.EndsWith((2200 * need).ToString("C"), Ctl(f, "TextBox1").Text)
        Assert.NotNull(DirectCast(Ctl(f, "PictureBox1"), PictureBox).Image)
        f.Close()
    End Sub

    <Fact>
    Public Sub OneKindIsCertainFromTheFirstPurchaseAndHasNoMovieLines()
        Dim f = Shown()
        DirectCast(Ctl(f, "NumericUpDown1"), NumericUpDown).Value = 1
        Press(f, "Button1")
        ' With one kind, every purchase completes the set, so all ten rows show 100%.
        Assert.Equal({"1,100.000", "2,100.000", "3,100.000", "4,100.000", "5,100.000",
                      "6,100.000", "7,100.000", "8,100.000", "9,100.000", "10,100.000"}, Rows(f))
        Assert.Contains(" 1 回以上", Ctl(f, "lblKekka").Text)
        Assert.DoesNotContain("映画", Ctl(f, "lblKekka").Text)
        Assert.EndsWith(2200.ToString("C"), Ctl(f, "TextBox1").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub OneWantedKindCountsOnlyThatKind()
        Dim f = Shown()
        DirectCast(Ctl(f, "RadioButton2"), RadioButton).Checked = True
        Press(f, "Button1")
        Dim table = Rows(f)
        ' The first purchase is the wanted kind once in 13 (7.7%); 99.7% takes about 73 purchases.
        Assert.InRange(Val(Percent(table(0))), 5.0, 11.0)
        Assert.InRange(Needed(table), 65, 85)
        f.Close()
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheResults()
        Dim f = Shown()
        Press(f, "Button1")
        Press(f, "Button2")
        Assert.Equal("", Ctl(f, "RichTextBox1").Text)
        Assert.Equal("計算結果", Ctl(f, "lblKekka").Text)
        Assert.Equal("", Ctl(f, "Label3").Text)
        Assert.Equal("", Ctl(f, "TextBox1").Text)
        Assert.Null(DirectCast(Ctl(f, "PictureBox1"), PictureBox).Image)
        f.Close()
    End Sub

    <Fact>
    Public Sub CopyPutsTheGraphOnTheClipboard()
        Dim f = Shown()
        ' This copy runs before any graph exists, and the test fails if it throws. The second copy
        ' runs after Calculate has drawn the graph.
        Press(f, "Button4")
        Press(f, "Button1")
        Press(f, "Button4")
        Assert.True(Clipboard.ContainsImage())
        f.Close()
    End Sub

    Private Shared Iterator Function Inside(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each grandchild In Inside(child)
                Yield grandchild
            Next
        Next
    End Function

    ' Answers the save dialog with the path, and the question whether to write to a file that exists with OK.
    ' The clicks wait until Tick has returned, for the timer does not tick again inside its own handler.
    Private Shared Sub SaveAs(f As Form1, path As String)
        ' The timer keeps ticking until it is disposed. After answering the save dialog, it also
        ' answers the overwrite question that follows.
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick,
            Sub()
                For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(o) o IsNot f).ToArray()
                    ' A window with an empty file-name combo box is treated as the save dialog.
                    ' Any other window is treated as the message box, and its OK button is
                    ' pressed.
                    Dim name = Inside(d).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text = "")
                    Dim button = Inside(d).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = If(name Is Nothing, "OK", "Save"))
                    If name IsNot Nothing Then name.Text = path
                    If button IsNot Nothing Then d.BeginInvoke(New Action(AddressOf button.PerformClick))
                Next
            End Sub
        answer.Start()
        Press(f, "Button5")
        ' Press returns only after the modal dialogs have closed, so disposing the timer here
        ' stops it from answering dialogs in a later call.
        answer.Dispose()
    End Sub

    <Fact>
    Public Sub SaveWritesTheTableAndAppendsToAnExistingFile()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        Dim f = Shown()
        Press(f, "Button1")
        Dim table = Ctl(f, "RichTextBox1").Text
        SaveAs(f, path)
        ' The first save creates the file holding exactly the table text. The second save,
        ' confirmed with OK, appends the same text again.
        Assert.Equal(table, IO.File.ReadAllText(path))
        SaveAs(f, path)
        Assert.Equal(table & table, IO.File.ReadAllText(path))
        IO.File.Delete(path)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        Dim f = Shown()
        Press(f, "Button3")
        ' Closing a form shown without a modal dialog disposes it, so IsDisposed proves that
        ' Button3 closed the form.
        Assert.True(f.IsDisposed)
    End Sub

End Class
