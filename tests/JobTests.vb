''' <summary>
''' One test a job of ../shared/JOBS.md, through the program's own forms and their default
''' instances, on a real vault file in the temporary folder.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Seed encrypts with this password and a normal Login types it; any other text, as in the
    ''' wrong-password test, must fail the HMAC check.
    ''' </summary>
    Private Const Pass As String = "maître-mot"
    ''' <summary>
    ''' Each JobTests instance gets a new Guid-named path, so every test has its own vault file and
    ''' Dispose removes only that one.
    ''' </summary>
    Private ReadOnly vault As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".dat")
    ''' <summary>
    ''' Seeded records and expected decrypted text are built with this separator, so the tests
    ''' follow whatever AppStrings defines.
    ''' </summary>
    Private ReadOnly S As String = AppStrings.Separator
    ''' <summary>
    ''' This value is held only in the fifth field of the second seeded record, and the save test
    ''' checks that it is written back unchanged.
    ''' </summary>
    Private Const Url As String = "https://site2.example"

    ''' <summary>
    ''' Forms are disposed first, on their own thread, so the next test starts with no window open;
    ''' File.Delete does nothing when the vault was never created.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
        File.Delete(vault)
    End Sub

    ''' <summary>
    ''' The main window is looked up on every use instead of being kept, so each test reaches the
    ''' window that its own login opened.
    ''' </summary>
    Private ReadOnly Property Main As PagePrincipale
        Get
            Return App.Forms.PagePrincipale
        End Get
    End Property

    ''' <summary>
    ''' Each row becomes its first three cells joined by slashes, for example site2/bob/pw2, so the
    ''' fourth and fifth fields never take part; empty cells give site3//.
    ''' </summary>
    Private Function Rows() As String()
        Return Main.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("/", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(3).Select(Function(c) c.Text))).ToArray()
    End Function

    ''' <summary>Opens the vault as a user does: Form1, the file and the password, then the button.</summary>
    Private Function Login(password As String, ParamArray replies() As Action(Of Form)) As List(Of String)
        ' Form1's button stores the path and password on PagePrincipale and shows it; the returned
        ' list holds each dialog's text, so an empty list means the vault opened with no message.
        Return Ui.Run(Sub()
                          App.Forms.Form1.Show()
                          App.Forms.Form1.TextBox1.Text = vault
                          App.Forms.Form1.TextBox2.Text = password
                          App.Forms.Form1.Button1.PerformClick()
                      End Sub, replies)
    End Function

    ''' <summary>
    ''' Two records of five fields are split by four separators: the first has 2020 fourth and an
    ''' empty fifth, the second an empty fourth and the Url fifth, and each ends with a new line.
    ''' </summary>
    Private Sub Seed()
        File.WriteAllText(vault, Encryption.Rijndaelcrypt("site1" & S & "ann" & S & "pw1" & S & "2020" & S & vbNewLine & "site2" & S & "bob" & S & "pw2" & S & S & Url & vbNewLine, Pass))
    End Sub

    ''' <summary>
    ''' Single throws unless exactly one editor is open, so a step that opened none or two fails
    ''' here.
    ''' </summary>
    Private Shared Function OpenAjouts() As Ajouts
        Return Application.OpenForms.OfType(Of Ajouts).Single()
    End Function

    ''' <summary>
    ''' Returns the first-column names of the selected rows, which the search test compares against.
    ''' </summary>
    Private Function Selected() As String()
        Return Main.ListView1.SelectedItems.Cast(Of ListViewItem).Select(Function(r) r.Text).ToArray()
    End Function

    ''' <summary>Selects the first row, if there is one, and deletes it from the context menu.</summary>
    Private Sub DeleteFirstRow()
        ' On an empty list nothing gets selected, yet Delete still runs; the closing test relies
        ' on that to mark an empty list unsaved.
        If Main.ListView1.Items.Count > 0 Then Main.ListView1.Items(0).Selected = True
        Main.DeleteToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' PictureBox has no PerformClick, so the protected OnClick is invoked through reflection,
    ''' which raises the Click handlers; any exception comes back wrapped by Invoke.
    ''' </summary>
    Private Shared Function Click(control As Control) As Action
        Return Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Function

    <Fact>
    Sub Job1_StartShowsTheLoginFormWhichOpensTheMainWindow()
        ' Builds the application object, calls its protected OnCreateMainForm, then checks that
        ' the main form it set is Form1's default instance.
        Ui.Run(Sub()
                   Dim start As New Password_Manager_DALVEZA.My.MyApplication()
                   Dim hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   start.GetType().GetMethod("OnCreateMainForm", hidden).Invoke(start, Nothing)
                   Assert.Same(App.Forms.Form1, start.GetType().GetProperty("MainForm", hidden).GetValue(start))
               End Sub)
        ' No vault exists yet, so an empty message list means Load accepted the missing file.
        Assert.Empty(Login(Pass))
        Ui.Run(Sub()
                   Assert.Equal(vault, PagePrincipale.path)
                   Assert.Equal(Pass, PagePrincipale.pass)
                   Assert.True(Main.Visible)
                   ' PagePrincipale's Load hides Form1 once the open succeeds.
                   Assert.False(App.Forms.Form1.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Job2_LoadMakesARowOfEachRecordAndCreatesAMissingVault()
        ' The first login is on a missing path: Load must create the file and show no rows.
        Login(Pass)
        Assert.True(File.Exists(vault))
        Ui.Run(Sub() Assert.Empty(Rows()))
        ' Closing everything before seeding makes the second login run Load again on a new main
        ' window.
        Ui.CloseAll()
        Seed()
        Login(Pass)
        Ui.Run(Sub() Assert.Equal({"site1/ann/pw1", "site2/bob/pw2"}, Rows()))
    End Sub

    <Fact>
    Sub Job2_WrongPasswordOrUnusablePathGivesTheMessageAndKeepsTheLoginForm()
        Seed()
        Dim before = File.ReadAllText(vault)
        ' The wrong password fails the HMAC check during Load; Form1 shows the open-failure
        ' message, which is answered with OK, and the login form stays.
        Assert.Equal({AppStrings.OpenFailedMessage}, Login("faux", Ui.Answer(DialogResult.OK)))
        Ui.Run(Sub()
                   Assert.True(App.Forms.Form1.Visible)
                   Assert.False(Application.OpenForms.OfType(Of PagePrincipale).Any())
               End Sub)
        ' A refused open must leave the vault's text unchanged.
        Assert.Equal(before, File.ReadAllText(vault))
        File.Delete(vault)
        ' A directory at the vault's path cannot be read as a file, and this must give the same
        ' message.
        Directory.CreateDirectory(vault)
        Try
            Assert.Equal({AppStrings.OpenFailedMessage}, Login(Pass, Ui.Answer(DialogResult.OK)))
            Ui.Run(Sub() Assert.True(App.Forms.Form1.Visible))
        Finally
            ' The directory is removed in Finally so that a failed assertion does not leave it
            ' where Dispose expects a file.
            Directory.Delete(vault)
        End Try
    End Sub

    <Fact>
    Sub Job3_AddPutsANewRowAndMarksTheListUnsaved()
        ' Without a seed the added row is the only one; TextBox1, TextBox3 and TextBox2 fill the
        ' site, user and password columns in that order.
        Login(Pass)
        Ui.Run(Sub()
                   Main.AddToolStripMenuItem.PerformClick()
                   Dim form = OpenAjouts()
                   form.TextBox1.Text = "site3"
                   form.TextBox3.Text = "carl"
                   form.TextBox2.Text = "pw3"
                   form.Button1.PerformClick()
                   Assert.Equal({"site3/carl/pw3"}, Rows())
                   ' save set to True marks unsaved changes, which Close later asks about.
                   Assert.True(Main.save)
               End Sub)
    End Sub

    <Fact>
    Sub Job4_EditChangesTheSelectedRowAndNeedsASelection()
        Seed()
        Login(Pass)
        ' Edit with no row selected shows only the no-selection message, and the next step checks
        ' that no editor opened.
        Assert.Equal({AppStrings.NoSelectionMessage}, Ui.Run(Sub() Main.EditToolStripMenuItem.PerformClick(), Ui.Answer(DialogResult.OK)))
        Ui.Run(Sub()
                   Assert.False(Application.OpenForms.OfType(Of Ajouts).Any())
                   Main.ListView1.Items(1).Selected = True
                   Main.EditToolStripMenuItem.PerformClick()
                   Dim form = OpenAjouts()
                   ' The editor opened for a row shows the edit caption along with that row's
                   ' site, user and password.
                   Assert.Equal({"Modifier", "site2", "bob", "pw2"}, {form.Button1.Text, form.TextBox1.Text, form.TextBox3.Text, form.TextBox2.Text})
                   form.TextBox2.Text = "neuf"
                   form.Button1.PerformClick()
                   ' The second row changes in place, and the first keeps its values.
                   Assert.Equal({"site1/ann/pw1", "site2/bob/neuf"}, Rows())
               End Sub)
    End Sub

    <Fact>
    Sub Job5_DeleteRemovesTheSelectedRow()
        Seed()
        Login(Pass)
        Ui.Run(Sub()
                   DeleteFirstRow()
                   Assert.Equal({"site2/bob/pw2"}, Rows())
                   ' Deleting also marks the list unsaved.
                   Assert.True(Main.save)
               End Sub)
    End Sub

    <Fact>
    Sub Job6_SaveWritesTheListThatReopensAndNeverAnEmptyOne()
        Seed()
        Login(Pass)
        ' Deletes site1, adds site3 with only a name, then saves; the saved notice is the only
        ' message, and save returns to False.
        Assert.Equal({AppStrings.SavedMessage}, Ui.Run(Sub()
                                                           DeleteFirstRow()
                                                           Main.AddToolStripMenuItem.PerformClick()
                                                           OpenAjouts().TextBox1.Text = "site3"
                                                           OpenAjouts().Button1.PerformClick()
                                                           Main.SaveToolStripMenuItem.PerformClick()
                                                           Assert.False(Main.save)
                                                       End Sub, Ui.Answer(DialogResult.OK)))
        ' The loaded Url is written back, and the added row does not take it over.
        Assert.Equal("site2" & S & "bob" & S & "pw2" & S & S & Url & vbNewLine & "site3" & S & S & S & S & vbNewLine, Encryption.RijndaelDecrypt(File.ReadAllText(vault), Pass))
        ' Reopening reads the file that was just saved, and saved keeps its text for the
        ' comparisons below.
        Ui.CloseAll()
        Login(Pass)
        Dim saved = File.ReadAllText(vault)
        ' A write that fails is not shown as saved, and the list stays unsaved.
        File.Delete(vault)
        ' A directory in place of the file makes the save's write fail.
        Directory.CreateDirectory(vault)
        Try
            Ui.Run(AddressOf DeleteFirstRow)
            ' The write's exception comes out of the step, wrapped by Ui.Run, and the list must
            ' stay marked unsaved.
            Assert.Throws(Of Exception)(Sub() Ui.Run(Sub() Main.SaveToolStripMenuItem.PerformClick()))
            Ui.Run(Sub() Assert.True(Main.save))
        Finally
            Directory.Delete(vault)
            ' The saved text is put back so the last step runs on a real file.
            File.WriteAllText(vault, saved)
        End Try
        ' After the last row is deleted, Save does not write the empty list: no message is shown
        ' and the file keeps its text.
        Assert.Empty(Ui.Run(Sub()
                                Assert.Equal({"site3//"}, Rows())
                                DeleteFirstRow()
                                Main.SaveToolStripMenuItem.PerformClick()
                            End Sub))
        Assert.Equal(saved, File.ReadAllText(vault))
    End Sub

    <Fact>
    Sub Job7_CloseAsksToSaveChanges()
        Seed()
        Login(Pass)
        ' One deletion marks the list unsaved, so Close must ask.
        Ui.Run(AddressOf DeleteFirstRow)
        ' Cancel on the question keeps the main window open, which the next step checks.
        Assert.Equal({AppStrings.SaveChangesQuestion}, Ui.Run(Sub() Main.Close(), Ui.Answer(DialogResult.Cancel)))
        Ui.Run(Sub()
                   Assert.True(Main.Visible)
                   DeleteFirstRow()
               End Sub)
        ' Yes writes even the empty list that is left, and the program's forms are closed.
        Assert.Equal({AppStrings.SaveChangesQuestion, AppStrings.SavedMessage}, Ui.Run(Sub() Main.Close(), Ui.Answer(DialogResult.Yes), Ui.Answer(DialogResult.OK)))
        ' After Yes and the saved notice, none of the program's forms remains open.
        Ui.Run(Sub() Assert.Empty(Application.OpenForms))
        Login(Pass)
        Dim saved = File.ReadAllText(vault)
        Assert.Equal({AppStrings.SaveChangesQuestion}, Ui.Run(Sub()
                                                                  ' The reopened list is empty, so Yes did write the
                                                                  ' empty list.
                                                                  Assert.Empty(Rows())
                                                                  ' Deleting on an empty list still marks it unsaved,
                                                                  ' so Close asks again; No closes without writing, as
                                                                  ' the file comparison shows.
                                                                  DeleteFirstRow()
                                                                  Main.Close()
                                                              End Sub, Ui.Answer(DialogResult.No)))
        Assert.Equal(saved, File.ReadAllText(vault))
    End Sub

    <Fact>
    Sub Job8_OpenSiteStartsTheSelectedName()
        ' The record's name is the path of a shell script which, when run, creates a file named
        ' after itself with .ran added.
        Dim program = vault & ".sh"
        File.WriteAllText(program, "#!/bin/sh" & vbLf & "touch ""$0.ran""" & vbLf)
        ' chmod makes the script executable, which needs a Unix-like system with sh.
        Process.Start("chmod", "+x " & program).WaitForExit()
        File.WriteAllText(vault, Encryption.Rijndaelcrypt(program & S & "u" & S & "p" & S & S & vbNewLine, Pass))
        Login(Pass)
        Ui.Run(Sub()
                   Main.ListView1.Items(0).Selected = True
                   Main.OuvrirLeSiteWebToolStripMenuItem.PerformClick()
                   ' The started process runs on its own, so messages are pumped for up to 20
                   ' seconds until the marker appears; if it never does, the assertion below
                   ' fails.
                   Ui.WaitFor(Function() File.Exists(program & ".ran"))
               End Sub)
        Assert.True(File.Exists(program & ".ran"))
        File.Delete(program)
        File.Delete(program & ".ran")
    End Sub

    <Fact>
    Sub Job9_SearchSelectsEveryMatchingName()
        Seed()
        Login(Pass)
        Ui.Run(Sub()
                   Main.RechercherToolStripMenuItem.PerformClick()
                   Assert.True(Main.txtSearch.Visible)
                   Main.txtSearch.Text = "site"
                   ' Button2 runs the search; site matches both names, so both rows end up
                   ' selected.
                   Main.Button2.PerformClick()
                   Assert.Equal({"site1", "site2"}, Selected())
                   Main.txtSearch.Text = "1"
                   ' Enter in the box runs the same search through the protected OnKeyDown; 1
                   ' matches only site1, and the earlier selection is dropped.
                   GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.txtSearch, {New KeyEventArgs(Keys.Enter)})
                   Assert.Equal({"site1"}, Selected())
               End Sub)
    End Sub

    <Fact>
    Sub Job10_CopyPutsTheSelectedFieldOnTheClipboard()
        Seed()
        Login(Pass)
        Dim copied As New List(Of String)
        Dim shown = Ui.Run(Sub()
                               ' With no row selected the fields are empty, and the buttons copy nothing.
                               Main.Button1.PerformClick()
                               Main.Button3.PerformClick()
                               Main.ListView1.Items(0).Selected = True
                               ' Each of the three menu items shows its message, answered by the
                               ' three OK replies, and copies the first row's site name, user or
                               ' password; the Url item copies the first field, not the stored
                               ' Url.
                               For Each item In {Main.UrlToolStripMenuItem, Main.NomDutilisateurToolStripMenuItem, Main.MotDePasseToolStripMenuItem}
                                   item.PerformClick()
                                   copied.Add(Clipboard.GetText())
                               Next
                               Main.ListView1.Items(0).Selected = False
                               Main.ListView1.Items(1).Selected = True
                               ' Button1 and Button3 copy the second row's user and password and
                               ' show no message, as the three-message assertion confirms.
                               For Each button In {Main.Button1, Main.Button3}
                                   button.PerformClick()
                                   copied.Add(Clipboard.GetText())
                               Next
                           End Sub, Ui.Answer(DialogResult.OK), Ui.Answer(DialogResult.OK), Ui.Answer(DialogResult.OK))
        Assert.Equal({AppStrings.UrlCopiedMessage, AppStrings.UserNameCopiedMessage, AppStrings.PasswordCopiedMessage}, shown)
        Assert.Equal({"site1", "ann", "pw1", "bob", "pw2"}, copied)
    End Sub

    <Fact>
    Sub Job11_GeneratorFillsTheListAndCopiesOneIntoThePassword()
        Login(Pass)
        Dim shown = Ui.Run(Sub()
                               Main.AddToolStripMenuItem.PerformClick()
                               Dim form = OpenAjouts()
                               ' Clicking PictureBox2 opens the generator, which shows PictureBox1
                               ' for closing it again.
                               Click(form.PictureBox2)()
                               Assert.True(form.PictureBox1.Visible)
                               form.NumericUpDown1.Value = 12
                               form.NumericUpDown2.Value = 5
                               form.NsButton7.PerformClick()
                               ' Generation runs from Timer5, so messages are pumped until that
                               ' timer turns itself off.
                               Ui.WaitFor(Function() Not form.Timer5.Enabled)
                               Dim made = form.ListBox2.Items.Cast(Of String).ToArray()
                               Assert.Equal(5, made.Length)
                               Assert.All(made, Sub(p) Assert.Equal(12, p.Length))
                               form.ListBox2.SelectedIndex = 3
                               ' Copy puts the selected generated password, the fourth, into the
                               ' password box.
                               form.CopierToolStripMenuItem.PerformClick()
                               Assert.Equal(made(3), form.TextBox2.Text)
                               Click(form.PictureBox1)()
                               Assert.True(form.PictureBox2.Visible)
                           End Sub, Ui.Answer(DialogResult.OK))
        ' The only dialog reports that five passwords were generated and is answered with OK.
        Assert.Equal({"5 Combinaisons de mot de passe généré !"}, shown)
    End Sub

    <Fact>
    Sub Job12_GeneratorDialogClosesWithItsButtonsAndTheBannerStartsTheEditorSite()
        Login(Pass)
        ' The editor is kept outside the steps so that each later step clicks the same one.
        Dim form As Ajouts = Nothing
        Ui.Run(Sub()
                   Main.AddToolStripMenuItem.PerformClick()
                   form = OpenAjouts()
               End Sub)
        For Each reply As DialogResult In {DialogResult.OK, DialogResult.Cancel}
            ' PictureBox3 shows Dialog1 modally; the reply clicks the button named after the
            ' result, OK_Button and then Cancel_Button, which sets the result and closes it.
            Dim shown = Ui.Run(Click(form.PictureBox3), Sub(dialog) DirectCast(dialog.Controls(reply.ToString() & "_Button"), Button).PerformClick())
            Assert.Single(shown)
            ' Dialog1's default instance keeps the result of the button that was pressed.
            Ui.Run(Sub() Assert.Equal(reply, App.Forms.Dialog1.DialogResult))
        Next
        ' Mono 6.8 refuses Process.Start on a web address; that refusal shows the address got there.
        Dim refused = Assert.Throws(Of Exception)(Sub() Ui.Run(Click(form.PictureBox4)))
        ' The Win32Exception sits two levels down because Invoke wraps it in a
        ' TargetInvocationException and Ui.Run wraps that again.
        Assert.IsType(Of System.ComponentModel.Win32Exception)(refused.InnerException.InnerException)
    End Sub
End Class
