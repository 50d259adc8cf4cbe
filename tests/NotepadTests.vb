Imports System.Drawing
Imports System.IO
Imports Xunit

' Each test opens a real notepad and clicks its own menu items; a Timer answers the modal dialogs.
Public Class NotepadTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own notepad
    ''' window and temp folder.
    ''' </summary>
    Private ReadOnly Pad As New PridaRix_Notepad
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' The folder exists before any test saves into it, and Show makes the form visible, which the
    ''' first test asserts.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
        Pad.Show()
    End Sub

    ''' <summary>
    ''' The recursive delete also removes the files and subfolder the Save test creates.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Pad.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    Private ReadOnly Property Text1 As TextBox
        Get
            ' The control is found by name among the form's direct children; if none matches, this
            ' returns Nothing.
            Return CType(Pad.Controls("TextBox1"), TextBox)
        End Get
    End Property

    ''' <summary>
    ''' First throws if no menu or item has that exact text. PerformClick runs the handler
    ''' synchronously, so a modal dialog it opens blocks this call until the dialog closes.
    ''' </summary>
    Private Sub Click(menu As String, item As String)
        Dim top = CType(Pad.MainMenuStrip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = menu), ToolStripMenuItem)
        top.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = item).PerformClick()
    End Sub

    ' Clicks the item while a Timer answers each dialog that opens, in turn: fill runs on it, then the next button is clicked.
    ' Returns the titles of the dialogs answered.
    Private Function Answer(menu As String, item As String, fill As Action(Of Form), ParamArray buttons() As String) As List(Of String)
        ' Each answered title is appended here, so titles.Count is also the index of the button
        ' expected next.
        Dim titles As New List(Of String)
        ' The timer is created and started on the UI thread, so it keeps ticking inside a dialog's
        ' modal message loop while Click is blocked.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' The most recently opened form that is not the notepad is treated as the dialog
                ' to answer.
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot Pad)
                Dim button = dialog?.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = buttons(titles.Count))
                ' No dialog yet, or not the expected button yet: wait for the next tick.
                If button Is Nothing Then Return
                titles.Add(dialog.Text)
                fill?.Invoke(dialog)
                ' The timer stops before the last click, so no later tick reads past the end of
                ' buttons. For Save then OK, tick one answers the Save dialog and tick two answers
                ' the prompt; the count reaches 2 and the timer stops.
                If titles.Count = buttons.Length Then timer.Stop()
                ' Clicked after this Tick returns, so the timer still ticks inside a prompt that the click opens.
                dialog.BeginInvoke(New Action(AddressOf button.PerformClick))
            End Sub
        timer.Start()
        Click(menu, item)
        ' This is reached only after every dialog opened by the click has closed.
        timer.Dispose()
        Return titles
    End Function

    ''' <summary>
    ''' Only editable combo boxes get the name; boxes with DropDownList style are skipped.
    ''' </summary>
    Private Shared Function FileName(name As String) As Action(Of Form)
        Return Sub(dialog)
                   For Each box In dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                       box.Text = name
                   Next
               End Sub
    End Function

    <Fact>
    Sub StartShowsMenusAndTextArea()
        Assert.True(Pad.Visible)
        ' Top-level menu texts must match in this order.
        Assert.Equal({"File", "Modifica", "Font"}, Pad.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Assert.True(Text1.Visible)
    End Sub

    <Fact>
    Sub OpenProjectReadsTheFileAndCancelKeepsTheText()
        Dim name = Path.Combine(Folder, "nota.txt")
        ' The accented letters and the LF line break check that the text read back is identical.
        Dim content = "città è" & vbLf & "riga due"
        File.WriteAllText(name, content)
        Text1.Text = "prima"
        Assert.Equal({"Open Project"}, Answer("File", "Open Project", FileName(name), "Cancel"))
        Assert.Equal("prima", Text1.Text)
        Assert.Equal({"Open Project"}, Answer("File", "Open Project", FileName(name), "Open"))
        Assert.Equal(content, Text1.Text)
        Text1.Text = "modificato"
        ' With no name filled in, Cancel must still leave the text as it was.
        Answer("File", "Open Project", Nothing, "Cancel")
        Assert.Equal("modificato", Text1.Text)
    End Sub

    <Fact>
    Sub SalvaWritesTxtOverwritesAndCancelWritesNothing()
        ' The name has no extension; the asserts below expect ".txt" to be added on save.
        Dim name = Path.Combine(Folder, "nota")
        Text1.Text = "città"
        Assert.Equal({"Salva"}, Answer("File", "Salva", FileName(name), "Cancel"))
        Assert.Empty(Directory.GetFiles(Folder))
        Assert.Equal({"Salva"}, Answer("File", "Salva", FileName(name), "Save"))
        Assert.Equal("città", File.ReadAllText(name & ".txt"))
        Text1.Text = "nuovo"
        ' Saving over the existing file is expected to raise a second dialog, answered with OK.
        Answer("File", "Salva", FileName(name & ".txt"), "Save", "OK")
        Assert.Equal("nuovo", File.ReadAllText(name & ".txt"))
        ' A directory named cartella.txt sits where the save would land; the test expects two
        ' dialogs, both titled Salva.
        Directory.CreateDirectory(Path.Combine(Folder, "cartella.txt"))
        Assert.Equal({"Salva", "Salva"}, Answer("File", "Salva", FileName(Path.Combine(Folder, "cartella")), "Save", "OK"))
    End Sub

    <Fact>
    Sub NuovoClearsTheText()
        Text1.Text = "testo"
        Click("File", "Nuovo")
        Assert.Equal("", Text1.Text)
    End Sub

    <Fact>
    Sub StampaOpensThePrintDialogAndKeepsTheText()
        Text1.Text = "testo"
        Assert.Equal({"Print"}, Answer("File", "Stampa", Nothing, "Cancel"))
        Assert.Equal("testo", Text1.Text)
    End Sub

    <Fact>
    Sub EsciClosesTheWindow()
        Click("File", "Esci")
        ' Esci is expected to leave the form disposed, not just hidden.
        Assert.True(Pad.IsDisposed)
    End Sub

    <Fact>
    Sub AnnullaUndoesTheLastEdit()
        Text1.Text = "uno"
        ' The caret goes after "uno", so the insert is an undoable edit that Annulla reverts.
        Text1.Select(3, 0)
        Text1.SelectedText = " due"
        Click("Modifica", "Annulla")
        Assert.Equal("uno", Text1.Text)
    End Sub

    <Fact>
    Sub TagliaCopiaIncollaGoThroughTheClipboard()
        Text1.Text = "uno due"
        Text1.Select(0, 3)
        Click("Modifica", "Copia")
        ' Copy takes "uno"; pasting at 7 gives "uno dueuno", cutting 0..4 removes "uno ", and
        ' pasting at 6 appends it.
        Text1.Select(7, 0)
        Click("Modifica", "Incolla")
        Assert.Equal("uno dueuno", Text1.Text)
        Text1.Select(0, 4)
        Click("Modifica", "Taglia")
        Assert.Equal("dueuno", Text1.Text)
        Text1.Select(6, 0)
        Click("Modifica", "Incolla")
        Assert.Equal("dueunouno ", Text1.Text)
    End Sub

    <Fact>
    Sub SelezionaTuttoSelectsTheWholeText()
        Text1.Text = "uno due"
        Click("Modifica", "Seleziona Tutto")
        Assert.Equal("uno due", Text1.SelectedText)
    End Sub

    <Fact>
    Sub CarattereAppliesTheChosenFontOnOkOnly()
        ' Bold is set first so the test can check that choosing a size keeps the existing style.
        Text1.Font = New Font(Text1.Font, FontStyle.Bold)
        Dim biggest As Action(Of Form) = Sub(dialog)
                                             Dim sizes = dialog.Controls.OfType(Of ListBox)().First()
                                             ' This picks the last entry in the first list box,
                                             ' which the test expects to be size 72.
                                             sizes.SelectedIndex = sizes.Items.Count - 1
                                         End Sub
        Dim before = Text1.Font
        Assert.Equal({"Font"}, Answer("Font", "Carattere", biggest, "Cancel"))
        ' Same checks that Cancel leaves the very same Font object in place.
        Assert.Same(before, Text1.Font)
        Answer("Font", "Carattere", biggest, "OK")
        Assert.True(Text1.Font.Bold)
        Assert.Equal(72, Text1.Font.Size)
    End Sub

    <Fact>
    Sub ColoreSetsTheTextColour()
        ' Red is set first, so black afterwards shows that OK applied the colour the dialog
        ' returned.
        Text1.ForeColor = Color.Red
        Assert.Equal({"Color"}, Answer("Font", "Colore", Nothing, "OK"))
        Assert.Equal(Color.Black.ToArgb(), Text1.ForeColor.ToArgb())
    End Sub
End Class
