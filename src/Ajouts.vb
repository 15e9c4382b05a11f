Public Class Ajouts
    ''' <summary>
    ''' True only after the constructor has loaded an existing row. Button1_Click uses it to decide
    ''' between overwriting that row and appending a new one.
    ''' </summary>
    Dim edit As Boolean = False
    ''' <summary>
    ''' Zero-based row in PagePrincipale.ListView1. It is set only in edit mode.
    ''' </summary>
    Dim index As Integer
    Public Sub New(Optional ByVal rowNumber As Integer = Nothing)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        If rowNumber >= 1 Then
            ' rowNumber counts from 1, so 3 edits row index 2. The default of 0 leaves the
            ' form in add mode.
            index = rowNumber - 1
            Me.Text = "Modifier"
            Button1.Text = "Modifier"
            ' The boxes map to columns crosswise: TextBox1 holds the item text, TextBox3 column 1
            ' and TextBox2 column 2. Button1_Click writes them back with the same mapping.
            TextBox1.Text = PagePrincipale.ListView1.Items(index).Text
            TextBox3.Text = PagePrincipale.ListView1.Items(index).SubItems(1).Text
            TextBox2.Text = PagePrincipale.ListView1.Items(index).SubItems(2).Text
            edit = True
        End If

    End Sub

    Private Sub Ajouts_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' 188 is the collapsed height. PictureBox2 expands the form to 489 and PictureBox1
        ' collapses it again.
        Me.Width = 521
        Me.Height = 188
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' Any failing step below is skipped, so the form still sets the flag and closes.
        On Error Resume Next

        If edit = True Then
            PagePrincipale.ListView1.Items(index).Text = TextBox1.Text
            PagePrincipale.ListView1.Items(index).SubItems(1).Text = TextBox3.Text
            PagePrincipale.ListView1.Items(index).SubItems(2).Text = TextBox2.Text
        ElseIf edit = False Then
            ' Count is read before Add, so it equals the new item's index. For example, with 4
            ' rows the new row is Items(4), and both subitems attach to it.
            Dim i As Integer = PagePrincipale.ListView1.Items.Count
            PagePrincipale.ListView1.Items.Add(TextBox1.Text)
            PagePrincipale.ListView1.Items(i).SubItems.Add(TextBox3.Text)
            PagePrincipale.ListView1.Items(i).SubItems.Add(TextBox2.Text)
        End If

        ' Set after either branch, telling the main form its list has changed.
        PagePrincipale.save = True

        ' Disposing closes the form, which runs the fade in ajouts_FormClosing.
        Me.Dispose()

    End Sub

    Private Sub ajouts_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' N takes 100, 80, 60, 40, 20 and 0, giving six opacity steps 25 ms apart, about 150 ms on
        ' the UI thread before the form goes.
        Dim N As Integer = 100
        Do
            Me.Opacity = N / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(25)
            N = N - 20
        Loop While N >= 0
    End Sub


    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs)
        Dialog1.ShowDialog()
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        Me.Width = 521
        Me.Height = 489
        PictureBox2.Visible = False
        PictureBox1.Visible = True

    End Sub

    Private Sub NsButton7_Click(sender As System.Object, e As System.EventArgs) Handles NsButton7.Click
        ' The list is emptied so that each tick's entry counts toward the target in Timer5_Tick.
        ListBox2.Items.Clear()
        Timer5.Enabled = True
    End Sub


    Private Sub Timer5_Tick(sender As System.Object, e As System.EventArgs) Handles Timer5.Tick
        ' Adds one string per tick, with its length taken from NumericUpDown1, content 0 (letters
        ' or digits) and casing 0 (either case).
        ListBox2.Items.Add(GenerateString(Convert.ToInt32(NumericUpDown1.Value), 0, 0))

        ' Generation stops when the count exactly equals NumericUpDown2. A value of 10 means ten
        ' ticks.
        If ListBox2.Items.Count = NumericUpDown2.Value Then
            Timer5.Enabled = False
            MessageBox.Show(ListBox2.Items.Count & " Combinaisons de mot de passe généré !", "Generation Réussi", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ' Random source backed by a cryptographic generator
    Private Class SecureRandom
        Inherits Random

        ''' <summary>
        ''' Each SecureRandom owns its own cryptographic generator.
        ''' </summary>
        Private ReadOnly rng As New System.Security.Cryptography.RNGCryptoServiceProvider()

        Protected Overrides Function Sample() As Double
            Dim bytes(7) As Byte
            rng.GetBytes(bytes)
            ' Shifting 64 random bits right by 11 keeps 53 bits, and dividing by 2^53 gives a
            ' value in [0, 1). All bits set yields (2^53 - 1) / 2^53, just below 1.
            Return (BitConverter.ToUInt64(bytes, 0) >> 11) / 9007199254740992.0
        End Function
    End Class

    ' Generate a string with specific requirements
    Private Function GenerateString(ByVal length As Integer, ByVal content As Integer, ByVal casing As Integer) As String

        ' The string is built one character per pass. The casing step first picks a candidate
        ' letter, then the content step decides whether that letter or a digit is appended. A
        ' length of 0 returns the empty string at once.
        Dim upperLetters As String
        Dim lowerLetters As String
        ' r makes the coin-flip branch choices, while r2 picks the characters and digits.
        Dim r As New SecureRandom
        Dim r2 As New SecureRandom
        Dim result As String = String.Empty
        Dim mixedCharacters As String
        Dim letter As Char

        lowerLetters = "abcdefghijkl@#$mnopqrstuvwxyz"
        upperLetters = lowerLetters.ToUpper
        mixedCharacters = "0123456y8XxX"

        ' Each content branch appends one character per pass, so the loop meets the length
        ' exactly.
        Do Until result.Length = length

            Select Case casing
                Case 0
                    ' Both casings
                    Select Case r.Next(0, 2)
                        Case 0
                            letter = CChar(lowerLetters.Substring(r2.Next(0, 25), 1))
                            letter = CChar(mixedCharacters.Substring(r2.Next(0, mixedCharacters.Length), 1))
                        Case 1
                            letter = CChar(upperLetters.Substring(r2.Next(0, 25), 1))
                    End Select
                Case 1
                    ' Upper only
                    letter = CChar(upperLetters.Substring(r2.Next(0, 25), 1))
                Case 2
                    ' Lower only
                    letter = CChar(lowerLetters.Substring(r2.Next(0, 25), 1))
                    letter = CChar(mixedCharacters.Substring(r2.Next(0, mixedCharacters.Length), 1))
            End Select

            ' With content 0, each position is a coin flip between the letter and a digit, so
            ' about half of an 8-character result is digits.
            Select Case content
                Case 0
                    ' Both letters and numbers
                    Select Case r.Next(0, 2)
                        Case 0
                            result &= letter
                        Case 1
                            ' Appending an Integer to a String adds its decimal text, here one
                            ' digit.
                            result &= r2.Next(0, 9)
                    End Select
                Case 1
                    ' Numbers only
                    result &= r2.Next(0, 9)
                Case 2
                    ' Letters only
                    result &= letter
            End Select

        Loop

        Return result

    End Function

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        Dialog1.ShowDialog()
    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        System.Diagnostics.Process.Start("http://www.editeur.example")
    End Sub

    Private Sub CopierToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopierToolStripMenuItem.Click

        On Error Resume Next

        ' Copies the first selected generated string into TextBox2 (column 2). With nothing
        ' selected the index fails, and TextBox2 stays unchanged.
        TextBox2.Text = ListBox2.SelectedItems(0).ToString
    End Sub

    Private Sub PictureBox1_Click_1(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Me.Width = 521
        Me.Height = 188
        PictureBox1.Visible = False
        PictureBox2.Visible = True
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

    End Sub
End Class
