''' <summary>
''' Keeps a list of records (name, user name, password, creation, Url) that it loads from an
''' encrypted file at the Shared path with the Shared pass, and writes back in the same form. Load
''' decrypts the whole file and turns each line into a row. savefile rebuilds that text from the
''' rows, encrypts it and overwrites the file. The save flag records unsaved changes: delete sets
''' it, savefile clears it, and closing asks about saving while it is set. Selecting a row fills
''' three text boxes, which the copy menu items and buttons read from or refresh.
''' </summary>
Public Class PagePrincipale
    ''' <summary>
    ''' Row cursor used by both load and savefile; each resets it to AppStrings.StartIndex, and
    ''' Items(count) must address the row being handled.
    ''' </summary>
    Dim count As Integer
    ''' <summary>
    ''' Text built up by savefile, one line per row, and reset to Nothing after the write so the
    ''' next save starts empty.
    ''' </summary>
    Dim all As String
    ''' <summary>
    ''' Both are Shared and must be set before the form loads, since Load reads and decrypts the
    ''' file with them.
    ''' </summary>
    Public Shared path As String
    Public Shared pass As String
    Public save As Boolean = False
    Dim lastSearch As String
    ''' <summary>
    ''' After a search, holds the index of the last row that matched.
    ''' </summary>
    Dim lastIndex As Integer = -1

    Private Sub PagePrincipale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form1.Hide()
        ' An empty file is created when none exists, so ReadAllText has a file to read on first
        ' use.
        If Not My.Computer.FileSystem.FileExists(path) Then
            My.Computer.FileSystem.WriteAllText(path, "", True)
        End If
        Dim s As String
        s = Encryption.RijndaelDecrypt(My.Computer.FileSystem.ReadAllText(path), pass)

        count = AppStrings.StartIndex
        ListView1.Items.Clear()
        Dim oneLine As String
        Dim args() As String
        ' One record per line. Only lines that contain the separator become rows; field 0 is the
        ' row text and fields 1 to 4 become sub-items.
        For Each oneLine In Split(s, vbNewLine)
            If oneLine.Contains(AppStrings.Separator) Then
                'split
                On Error Resume Next
                ' A line with fewer than five fields makes the later args(n) throw. The error is
                ' skipped and that sub-item is left out, but count still advances. For example,
                ' "a" Separator "b" gives a row with one sub-item.
                args = Split(oneLine, AppStrings.Separator)
                ListView1.Items.Add(args(0))
                ListView1.Items(count).SubItems.Add(args(1))
                ListView1.Items(count).SubItems.Add(args(2))
                ListView1.Items(count).SubItems.Add(args(3))
                ListView1.Items(count).SubItems.Add(args(4))
                count += AppStrings.Increment
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens Ajouts with 0, the same call the Add menu item makes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Ajouts As Ajouts
        Ajouts = New Ajouts(0)
        Ajouts.Show()
    End Sub

    ''' <summary>
    ''' Walks the rows by the count index rather than the loop variable. Each row is written as five
    ''' fields joined by Separator and ended by vbNewLine, the format Load splits on.
    ''' </summary>
    Sub savefile()
        count = AppStrings.StartIndex
        For Each item As Object In ListView1.Items
            On Error Resume Next
            Dim nom As String = ListView1.Items(count).Text
            Dim utilisateur As String = ListView1.Items(count).SubItems(1).Text
            Dim mdp As String = ListView1.Items(count).SubItems(2).Text
            Dim creation As String = ListView1.Items(count).SubItems(3).Text
            Dim Url As String = ListView1.Items(count).SubItems(4).Text
            all = all & nom & AppStrings.Separator & utilisateur & AppStrings.Separator & mdp & AppStrings.Separator & creation & AppStrings.Separator & Url & vbNewLine
            count += AppStrings.Increment
            ' A row added without creation or Url sub-items must not keep the last row's values.
            creation = Nothing
            Url = Nothing
        Next
        ' Errors are skipped only for missing sub-items: a failed write must not show as saved.
        On Error GoTo 0
        ' Append is False, so the encrypted text replaces the whole file.
        My.Computer.FileSystem.WriteAllText(path, Encryption.Rijndaelcrypt(all, pass), False)
        save = False
        all = Nothing
        MsgBox(AppStrings.SavedMessage)
    End Sub

    Private Sub PagePrincipale_FormClosing(sender As Object, _
    e As System.Windows.Forms.FormClosingEventArgs) _
    Handles MyBase.FormClosing
        ' Yes saves and then closes, No closes without saving, and Cancel keeps the form open and
        ' skips the fade.
        If save Then
            Dim checkSave As DialogResult = MsgBox(AppStrings.SaveChangesQuestion, MsgBoxStyle.YesNoCancel)
            If (checkSave = DialogResult.Yes) Then
                savefile()
            ElseIf (checkSave = DialogResult.No) Then

            ElseIf (checkSave = DialogResult.Cancel) Then
                e.Cancel = True
                Return
            End If
        End If

        ' i runs 100, 80, 60, 40, 20, 0, so opacity steps from 1.0 to 0 in six steps of 25 ms,
        ' about 150 ms in all, before Form1 is closed.
        For i As Integer = 100 To 0 Step -20
            Me.Opacity = (i / 100)
            Me.Refresh()
            Threading.Thread.Sleep(25)
        Next
        Form1.Close()
    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click
        Try
            Dim Ajouts As Ajouts
            ' Passes the row index plus one, so the first row gives 1 and 0 stays the value Add
            ' passes. With no selection, SelectedItems(0) throws and the message is shown instead.
            Ajouts = New Ajouts(ListView1.SelectedItems(0).Index + 1)
            Ajouts.Show()
        Catch ex As Exception
            MsgBox(AppStrings.NoSelectionMessage, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem.Click
        On Error Resume Next
        Dim Ajouts As Ajouts
        Ajouts = New Ajouts(0)
        Ajouts.Show()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        On Error Resume Next
        ' With no selection, Remove throws and the error is skipped, yet the next line still sets
        ' save.
        ListView1.Items.Remove(ListView1.SelectedItems(0))
        save = True

    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' Saving runs only with at least one row. With none, the file and the save flag are left
        ' unchanged.
        If ListView1.Items.Count > 0 Then
            savefile()
        End If

    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            ' When the selection clears, SelectedItems(0) throws and the boxes keep the previous
            ' row's text.
            TextBox1.Text = ListView1.SelectedItems(0).Text
            TextBox2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            TextBox3.Text = ListView1.SelectedItems(0).SubItems(2).Text
        Catch
        End Try
    End Sub
    Private Sub OuvrirLeSiteWebToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirLeSiteWebToolStripMenuItem.Click
        On Error Resume Next
        Dim Url As String
        ' Process.Start is given the row's first-column text. Errors from having no selection or
        ' from the start are skipped.
        Url = ListView1.SelectedItems(0).Text

        System.Diagnostics.Process.Start(Url)
    End Sub

    Private Sub RechercherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RechercherToolStripMenuItem.Click
        txtSearch.Visible = True
        Button2.Visible = True
        ' Reveals the search box and its button in place of PictureBox1.
        PictureBox1.Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.SelectedItems.Clear()
        End If

        ' String.Contains matches substrings case-sensitively. Every matching row is selected, and
        ' each match is scrolled to in turn, so the view and lastIndex end on the last match.
        For Each item As ListViewItem In ListView1.Items
            If item.SubItems(0).Text.Contains(txtSearch.Text) Then
                lastIndex = item.Index
                ListView1.Focus()
                item.Selected = True
                ListView1.TopItem = item
            End If
        Next
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter runs the same search as Button2.
        If e.KeyCode = Keys.Enter Then
            If ListView1.SelectedItems.Count > 0 Then
                ListView1.SelectedItems.Clear()
            End If

            For Each item As ListViewItem In ListView1.Items
                If item.SubItems(0).Text.Contains(txtSearch.Text) Then
                    lastIndex = item.Index
                    ListView1.Focus()
                    item.Selected = True
                    ListView1.TopItem = item
                End If
            Next
        End If
    End Sub

    Private Sub TestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestToolStripMenuItem.Click

    End Sub

    Private Sub UrlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UrlToolStripMenuItem.Click
        Try
            ' The boxes are refreshed from the selection before copying. TextBox1 holds the first
            ' column, and any failure, such as Clipboard.SetText rejecting empty text, skips the
            ' message.
            TextBox1.Text = ListView1.SelectedItems(0).Text
            TextBox2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            TextBox3.Text = ListView1.SelectedItems(0).SubItems(2).Text

            Clipboard.SetText(TextBox1.Text)
            MsgBox(AppStrings.UrlCopiedMessage)
        Catch
        End Try
    End Sub


    Private Sub TextBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox2.MouseDown
        If e.Button = MouseButtons.Left Then
            TextBox2.SelectAll()
            ' DoDragDrop returns only when the drag ends, and the clipboard copy happens after
            ' that.
            Me.TextBox2.DoDragDrop(Me.TextBox2.SelectedText, DragDropEffects.Copy Or DragDropEffects.Move)
            ' Clipboard.SetText rejects empty text, so an empty box copies nothing.
            If TextBox2.Text <> "" Then Clipboard.SetText(TextBox2.Text)
        End If
    End Sub

    Private Sub TextBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox3.MouseDown
        If e.Button = MouseButtons.Left Then
            TextBox3.SelectAll()
            ' Unlike TextBox2, this box only starts a drag and does not copy to the clipboard.
            Me.TextBox3.DoDragDrop(Me.TextBox3.SelectedText, DragDropEffects.Copy Or DragDropEffects.Move)
        End If
    End Sub

    Private Sub NomDutilisateurToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NomDutilisateurToolStripMenuItem.Click
        Try
            TextBox1.Text = ListView1.SelectedItems(0).Text
            TextBox2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            TextBox3.Text = ListView1.SelectedItems(0).SubItems(2).Text

            ' Copies the user name column. When the copy fails, the catch swallows it and the
            ' message is not shown.
            Clipboard.SetText(TextBox2.Text)
            MsgBox(AppStrings.UserNameCopiedMessage)
        Catch
        End Try
    End Sub

    Private Sub MotDePasseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MotDePasseToolStripMenuItem.Click
        Try
            TextBox1.Text = ListView1.SelectedItems(0).Text
            TextBox2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            TextBox3.Text = ListView1.SelectedItems(0).SubItems(2).Text

            ' Copies the password column, with the same silent failure as the other copy items.
            Clipboard.SetText(TextBox3.Text)
            MsgBox(AppStrings.PasswordCopiedMessage)
        Catch
        End Try
    End Sub

    Private Sub TextBox2_Mouseup(sender As Object, e As MouseEventArgs) Handles TextBox2.MouseUp
        Dim s As String = Clipboard.GetText
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' With no row selected, or an empty field, there is nothing to copy.
        If TextBox2.Text <> "" Then Clipboard.SetText(TextBox2.Text)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Copies the password box, guarded against empty text as Button1 is.
        If TextBox3.Text <> "" Then Clipboard.SetText(TextBox3.Text)

    End Sub
End Class
