' A Windows Forms notepad whose menu handlers all act on one text box, TextBox1. Opening loads a
' chosen file's whole text into the box, saving writes the box's text to a chosen .txt file, and
' printing splits that same text into pages. The edit items use the text box's own undo, cut,
' copy, paste and select-all, and the font and color dialogs restyle it. The open dialog is a
' field reused across calls, so its settings and last file name persist, while file errors appear
' in message boxes titled after the dialog.
Imports System.IO
Public Class PridaRix_Notepad
    Dim Lorvotra As Integer = 0
    Dim Open As New OpenFileDialog
    ''' <summary>
    ''' Shared field, but each open call creates and closes its own reader.
    ''' </summary>
    Dim mystreamreader As StreamReader

    Private Sub PridaRix_Notepad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click
    End Sub
    Private Sub OpenProjectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenProjectToolStripMenuItem.Click



        Open.CheckFileExists = True
        Open.Title = "Open Project"
        ' Cancelling leaves the current text untouched.
        If Open.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

        Try

            ' Opening and closing a stream first makes an unreadable file fail here, before the
            ' text box changes.
            Open.OpenFile().Close()
            mystreamreader = File.OpenText(Open.FileName)
            ' Replaces the entire contents; an empty file leaves the box empty.
            TextBox1.Text = mystreamreader.ReadToEnd
            mystreamreader.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Open.Title)

        End Try

    End Sub
    Private Sub SalvaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaToolStripMenuItem.Click

        Dim Save As New SaveFileDialog()
        Save.Filter = "File Txt|*.txt"
        Save.CheckPathExists = True
        Save.Title = "Salva"
        If Save.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            Dim mystreamwriter As StreamWriter
            ' Creates the file or overwrites an existing one, writing UTF-8.
            mystreamwriter = File.CreateText(Save.FileName)
            mystreamwriter.Write(TextBox1.Text)
            mystreamwriter.Flush()
            mystreamwriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Save.Title)

        End Try
    End Sub

    Private Sub NuovoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NuovoToolStripMenuItem.Click
        TextBox1.Clear()
    End Sub

    Private Sub StampaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StampaToolStripMenuItem.Click
        Dim Print As New PrintDialog
        Try
            ' Prints the text page by page, each page taking what fits inside its margins.
            Dim Resto As String = TextBox1.Text
            ' A fresh document each call keeps the handler below tied to this one print job.
            Print.Document = New Drawing.Printing.PrintDocument
            AddHandler Print.Document.PrintPage, Sub(s, pe)
                                                     Dim caratteri, righe As Integer
                                                     ' Fills caratteri with how many characters fit in
                                                     ' the margin rectangle; for 5000 characters with
                                                     ' 3200 fitting, page one draws 3200, Resto keeps
                                                     ' 1800, and HasMorePages stays true.
                                                     pe.Graphics.MeasureString(Resto, TextBox1.Font, pe.MarginBounds.Size, Drawing.StringFormat.GenericTypographic, caratteri, righe)
                                                     ' Drawing with the same format as the measurement
                                                     ' keeps the drawn text matching the counted
                                                     ' characters.
                                                     pe.Graphics.DrawString(Resto.Substring(0, caratteri), TextBox1.Font, Drawing.Brushes.Black, pe.MarginBounds, Drawing.StringFormat.GenericTypographic)
                                                     Resto = Resto.Substring(caratteri)
                                                     pe.HasMorePages = Resto.Length > 0
                                                 End Sub
            ' Each page consumes Resto, which the lambda captures, so a job started here shrinks
            ' it until it is empty.
            If Print.ShowDialog() = Windows.Forms.DialogResult.OK Then Print.Document.Print()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Stampa")

        End Try

    End Sub
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AnnullaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnnullaToolStripMenuItem.Click
        TextBox1.Undo()
    End Sub

    Private Sub TagliaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TagliaToolStripMenuItem.Click
        TextBox1.Cut()
    End Sub

    Private Sub IncollaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncollaToolStripMenuItem.Click
        TextBox1.Paste()
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click
        TextBox1.Copy()
    End Sub

    Private Sub SelezionaTuttoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelezionaTuttoToolStripMenuItem.Click
        TextBox1.SelectAll()
    End Sub

    Private Sub CarattereToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CarattereToolStripMenuItem.Click
        Try
            Dim FD As New FontDialog
            ' Starting from the current font makes the dialog open on it.
            FD.Font = TextBox1.Font
            If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Font = FD.Font
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ColoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColoreToolStripMenuItem.Click

        Dim cd As New ColorDialog
        Try
            ' Only the text color changes; the background stays as it is.
            If cd.ShowDialog() = Windows.Forms.DialogResult.OK Then TextBox1.ForeColor = cd.Color
        Catch ex As Exception

        End Try
    End Sub
End Class
