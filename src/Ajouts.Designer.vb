<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ajouts
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ajouts))
Me.TextBox1 = New System.Windows.Forms.TextBox()
Me.TextBox2 = New System.Windows.Forms.TextBox()
Me.TextBox3 = New System.Windows.Forms.TextBox()
Me.Button1 = New System.Windows.Forms.Button()
Me.Label1 = New System.Windows.Forms.Label()
Me.Label2 = New System.Windows.Forms.Label()
Me.Label3 = New System.Windows.Forms.Label()
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.PictureBox1 = New System.Windows.Forms.PictureBox()
Me.PictureBox2 = New System.Windows.Forms.PictureBox()
Me.GroupBox1 = New System.Windows.Forms.GroupBox()
Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
Me.Label30 = New System.Windows.Forms.Label()
Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
Me.Label29 = New System.Windows.Forms.Label()
Me.ListBox2 = New System.Windows.Forms.ListBox()
Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
Me.NsButton7 = New System.Windows.Forms.Button()
Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
Me.TextBox4 = New System.Windows.Forms.TextBox()
Me.PictureBox4 = New System.Windows.Forms.PictureBox()
Me.PictureBox3 = New System.Windows.Forms.PictureBox()
CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.GroupBox1.SuspendLayout()
CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.ContextMenuStrip1.SuspendLayout()
CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'TextBox1
'
Me.TextBox1.Location = New System.Drawing.Point(102, 19)
Me.TextBox1.Name = "TextBox1"
Me.TextBox1.Size = New System.Drawing.Size(403, 20)
Me.TextBox1.TabIndex = 0
'
'TextBox2
'
Me.TextBox2.Location = New System.Drawing.Point(102, 81)
Me.TextBox2.Name = "TextBox2"
Me.TextBox2.Size = New System.Drawing.Size(403, 20)
Me.TextBox2.TabIndex = 1
'
'TextBox3
'
Me.TextBox3.Location = New System.Drawing.Point(102, 51)
Me.TextBox3.Name = "TextBox3"
Me.TextBox3.Size = New System.Drawing.Size(403, 20)
Me.TextBox3.TabIndex = 2
'
'Button1
'
Me.Button1.ForeColor = System.Drawing.Color.Green
Me.Button1.Location = New System.Drawing.Point(210, 121)
Me.Button1.Name = "Button1"
Me.Button1.Size = New System.Drawing.Size(110, 23)
Me.Button1.TabIndex = 3
Me.Button1.Text = "Ajouter"
Me.Button1.UseVisualStyleBackColor = True
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
Me.Label1.Location = New System.Drawing.Point(6, 22)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(57, 13)
Me.Label1.TabIndex = 4
Me.Label1.Text = "Site Web :"
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
Me.Label2.Location = New System.Drawing.Point(6, 84)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(77, 13)
Me.Label2.TabIndex = 5
Me.Label2.Text = "Mot de passe :"
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
Me.Label3.Location = New System.Drawing.Point(4, 54)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(59, 13)
Me.Label3.TabIndex = 6
Me.Label3.Text = "Utilisateur :"
'
'PictureBox1
'
Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
Me.PictureBox1.Image = My.Resources.Resources._2uparrow
Me.PictureBox1.Location = New System.Drawing.Point(470, 114)
Me.PictureBox1.Name = "PictureBox1"
Me.PictureBox1.Size = New System.Drawing.Size(33, 30)
Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PictureBox1.TabIndex = 34
Me.PictureBox1.TabStop = False
Me.ToolTip1.SetToolTip(Me.PictureBox1, "Générateur de mot de passe")
Me.PictureBox1.Visible = False
'
'PictureBox2
'
Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
Me.PictureBox2.Image = My.Resources.Resources.Help__12_
Me.PictureBox2.Location = New System.Drawing.Point(470, 114)
Me.PictureBox2.Name = "PictureBox2"
Me.PictureBox2.Size = New System.Drawing.Size(33, 30)
Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PictureBox2.TabIndex = 8
Me.PictureBox2.TabStop = False
Me.ToolTip1.SetToolTip(Me.PictureBox2, "Générateur de mot de passe")
'
'GroupBox1
'
Me.GroupBox1.Controls.Add(Me.NumericUpDown2)
Me.GroupBox1.Controls.Add(Me.Label30)
Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
Me.GroupBox1.Controls.Add(Me.Label29)
Me.GroupBox1.ForeColor = System.Drawing.Color.White
Me.GroupBox1.Location = New System.Drawing.Point(12, 168)
Me.GroupBox1.Name = "GroupBox1"
Me.GroupBox1.Size = New System.Drawing.Size(284, 100)
Me.GroupBox1.TabIndex = 27
Me.GroupBox1.TabStop = False
Me.GroupBox1.Text = "Creation de mdp"
'
'NumericUpDown2
'
Me.NumericUpDown2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
Me.NumericUpDown2.ForeColor = System.Drawing.Color.White
Me.NumericUpDown2.Location = New System.Drawing.Point(68, 68)
Me.NumericUpDown2.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
Me.NumericUpDown2.Name = "NumericUpDown2"
Me.NumericUpDown2.Size = New System.Drawing.Size(164, 20)
Me.NumericUpDown2.TabIndex = 21
Me.NumericUpDown2.Value = New Decimal(New Integer() {50, 0, 0, 0})
'
'Label30
'
Me.Label30.AutoSize = True
Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!)
Me.Label30.ForeColor = System.Drawing.Color.White
Me.Label30.Location = New System.Drawing.Point(6, 68)
Me.Label30.Name = "Label30"
Me.Label30.Size = New System.Drawing.Size(53, 14)
Me.Label30.TabIndex = 20
Me.Label30.Text = "Nombre : "
'
'NumericUpDown1
'
Me.NumericUpDown1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
Me.NumericUpDown1.ForeColor = System.Drawing.Color.White
Me.NumericUpDown1.Location = New System.Drawing.Point(68, 29)
Me.NumericUpDown1.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
Me.NumericUpDown1.Name = "NumericUpDown1"
Me.NumericUpDown1.Size = New System.Drawing.Size(164, 20)
Me.NumericUpDown1.TabIndex = 18
Me.NumericUpDown1.Value = New Decimal(New Integer() {8, 0, 0, 0})
'
'Label29
'
Me.Label29.AutoSize = True
Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!)
Me.Label29.ForeColor = System.Drawing.Color.White
Me.Label29.Location = New System.Drawing.Point(6, 29)
Me.Label29.Name = "Label29"
Me.Label29.Size = New System.Drawing.Size(62, 14)
Me.Label29.TabIndex = 19
Me.Label29.Text = "Longueur : "
'
'ListBox2
'
Me.ListBox2.BackColor = System.Drawing.Color.White
Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.ListBox2.ContextMenuStrip = Me.ContextMenuStrip1
Me.ListBox2.ForeColor = System.Drawing.Color.Black
Me.ListBox2.FormattingEnabled = True
Me.ListBox2.Location = New System.Drawing.Point(319, 175)
Me.ListBox2.Name = "ListBox2"
Me.ListBox2.Size = New System.Drawing.Size(186, 275)
Me.ListBox2.TabIndex = 28
'
'ContextMenuStrip1
'
Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopierToolStripMenuItem})
Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
Me.ContextMenuStrip1.Size = New System.Drawing.Size(110, 26)
'
'CopierToolStripMenuItem
'
Me.CopierToolStripMenuItem.Image = My.Resources.Resources.Content_Copier__2_
Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
Me.CopierToolStripMenuItem.Text = "Copier"
'
'NsButton7
'
Me.NsButton7.BackColor = System.Drawing.Color.DarkGreen
Me.NsButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.NsButton7.ForeColor = System.Drawing.Color.Black
Me.NsButton7.Location = New System.Drawing.Point(39, 274)
Me.NsButton7.Name = "NsButton7"
Me.NsButton7.Size = New System.Drawing.Size(235, 23)
Me.NsButton7.TabIndex = 29
Me.NsButton7.Text = "Lancer la creation"
Me.NsButton7.UseVisualStyleBackColor = False
'
'Timer5
'
Me.Timer5.Interval = 1
'
'TextBox4
'
Me.TextBox4.Location = New System.Drawing.Point(210, 303)
Me.TextBox4.Name = "TextBox4"
Me.TextBox4.Size = New System.Drawing.Size(100, 20)
Me.TextBox4.TabIndex = 33
Me.TextBox4.Visible = False
'
'PictureBox4
'
Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
Me.PictureBox4.Image = My.Resources.Resources.banner4
Me.PictureBox4.Location = New System.Drawing.Point(12, 410)
Me.PictureBox4.Name = "PictureBox4"
Me.PictureBox4.Size = New System.Drawing.Size(289, 40)
Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PictureBox4.TabIndex = 31
Me.PictureBox4.TabStop = False
'
'PictureBox3
'
Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
Me.PictureBox3.Image = My.Resources.Resources.bras
Me.PictureBox3.Location = New System.Drawing.Point(104, 308)
Me.PictureBox3.Name = "PictureBox3"
Me.PictureBox3.Size = New System.Drawing.Size(100, 86)
Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PictureBox3.TabIndex = 30
Me.PictureBox3.TabStop = False
'
'Ajouts
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.Black
Me.ClientSize = New System.Drawing.Size(515, 460)
Me.Controls.Add(Me.PictureBox1)
Me.Controls.Add(Me.TextBox4)
Me.Controls.Add(Me.PictureBox4)
Me.Controls.Add(Me.PictureBox3)
Me.Controls.Add(Me.NsButton7)
Me.Controls.Add(Me.ListBox2)
Me.Controls.Add(Me.GroupBox1)
Me.Controls.Add(Me.PictureBox2)
Me.Controls.Add(Me.Label3)
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.Button1)
Me.Controls.Add(Me.TextBox3)
Me.Controls.Add(Me.TextBox2)
Me.Controls.Add(Me.TextBox1)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.MaximizeBox = False
Me.Name = "Ajouts"
Me.Text = "Ajouts de données"
Me.TopMost = True
CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
Me.ContextMenuStrip1.ResumeLayout(False)
CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents NsButton7 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
