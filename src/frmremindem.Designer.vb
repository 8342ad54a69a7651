<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmremindem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmremindem))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbldone = New System.Windows.Forms.Label()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.txtmsg = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optuser1 = New System.Windows.Forms.RadioButton()
        Me.optuser2 = New System.Windows.Forms.RadioButton()
        Me.optuser3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optweekly = New System.Windows.Forms.RadioButton()
        Me.optdaily = New System.Windows.Forms.RadioButton()
        Me.frameweekly = New System.Windows.Forms.GroupBox()
        Me.cmbodaysofweek = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbofrommonth = New System.Windows.Forms.ComboBox()
        Me.cmbofromday = New System.Windows.Forms.ComboBox()
        Me.cmbotomonth = New System.Windows.Forms.ComboBox()
        Me.cmbotoday = New System.Windows.Forms.ComboBox()
        Me.optthisyearfrom = New System.Windows.Forms.RadioButton()
        Me.optnextyearfrom = New System.Windows.Forms.RadioButton()
        Me.optthisyearto = New System.Windows.Forms.RadioButton()
        Me.optnextyearto = New System.Windows.Forms.RadioButton()
        Me.cmddelete = New System.Windows.Forms.Button()
        Me.cmdsave = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdclear = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.frameweekly.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Message(s) for:"
        '
        'lbldone
        '
        Me.lbldone.AutoSize = True
        Me.lbldone.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbldone.Location = New System.Drawing.Point(28, 382)
        Me.lbldone.Name = "lbldone"
        Me.lbldone.Size = New System.Drawing.Size(64, 17)
        Me.lbldone.TabIndex = 1
        Me.lbldone.Text = "              "
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(29, 69)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(139, 22)
        Me.txtname.TabIndex = 2
        Me.txtname.Text = "ME"
        '
        'txtmsg
        '
        Me.txtmsg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtmsg.Location = New System.Drawing.Point(29, 128)
        Me.txtmsg.Name = "txtmsg"
        Me.txtmsg.Size = New System.Drawing.Size(652, 22)
        Me.txtmsg.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.optuser1)
        Me.Panel1.Controls.Add(Me.optuser2)
        Me.Panel1.Controls.Add(Me.optuser3)
        Me.Panel1.Location = New System.Drawing.Point(203, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(164, 53)
        Me.Panel1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "User"
        '
        'optuser1
        '
        Me.optuser1.AutoSize = True
        Me.optuser1.Checked = True
        Me.optuser1.Location = New System.Drawing.Point(12, 29)
        Me.optuser1.Name = "optuser1"
        Me.optuser1.Size = New System.Drawing.Size(37, 21)
        Me.optuser1.TabIndex = 5
        Me.optuser1.TabStop = True
        Me.optuser1.Text = "1"
        Me.optuser1.UseVisualStyleBackColor = True
        '
        'optuser2
        '
        Me.optuser2.AutoSize = True
        Me.optuser2.Location = New System.Drawing.Point(55, 29)
        Me.optuser2.Name = "optuser2"
        Me.optuser2.Size = New System.Drawing.Size(37, 21)
        Me.optuser2.TabIndex = 6
        Me.optuser2.Text = "2"
        Me.optuser2.UseVisualStyleBackColor = True
        '
        'optuser3
        '
        Me.optuser3.AutoSize = True
        Me.optuser3.Location = New System.Drawing.Point(98, 29)
        Me.optuser3.Name = "optuser3"
        Me.optuser3.Size = New System.Drawing.Size(37, 21)
        Me.optuser3.TabIndex = 7
        Me.optuser3.Text = "3"
        Me.optuser3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optweekly)
        Me.GroupBox1.Controls.Add(Me.optdaily)
        Me.GroupBox1.Location = New System.Drawing.Point(415, 202)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 56)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'optweekly
        '
        Me.optweekly.AutoSize = True
        Me.optweekly.Location = New System.Drawing.Point(154, 21)
        Me.optweekly.Name = "optweekly"
        Me.optweekly.Size = New System.Drawing.Size(75, 21)
        Me.optweekly.TabIndex = 1
        Me.optweekly.Text = "Weekly"
        Me.optweekly.UseVisualStyleBackColor = True
        '
        'optdaily
        '
        Me.optdaily.AutoSize = True
        Me.optdaily.Checked = True
        Me.optdaily.Location = New System.Drawing.Point(13, 21)
        Me.optdaily.Name = "optdaily"
        Me.optdaily.Size = New System.Drawing.Size(60, 21)
        Me.optdaily.TabIndex = 0
        Me.optdaily.TabStop = True
        Me.optdaily.Text = "Daily"
        Me.optdaily.UseVisualStyleBackColor = True
        '
        'frameweekly
        '
        Me.frameweekly.Controls.Add(Me.cmbodaysofweek)
        Me.frameweekly.Location = New System.Drawing.Point(415, 289)
        Me.frameweekly.Name = "frameweekly"
        Me.frameweekly.Size = New System.Drawing.Size(255, 63)
        Me.frameweekly.TabIndex = 6
        Me.frameweekly.TabStop = False
        Me.frameweekly.Text = "Weekly-display message every:"
        '
        'cmbodaysofweek
        '
        Me.cmbodaysofweek.FormattingEnabled = True
        Me.cmbodaysofweek.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.cmbodaysofweek.Location = New System.Drawing.Point(13, 21)
        Me.cmbodaysofweek.Name = "cmbodaysofweek"
        Me.cmbodaysofweek.Size = New System.Drawing.Size(158, 24)
        Me.cmbodaysofweek.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Display message on dates:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(235, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "To:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "From:"
        '
        'cmbofrommonth
        '
        Me.cmbofrommonth.FormattingEnabled = True
        Me.cmbofrommonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cmbofrommonth.Location = New System.Drawing.Point(29, 204)
        Me.cmbofrommonth.Name = "cmbofrommonth"
        Me.cmbofrommonth.Size = New System.Drawing.Size(139, 24)
        Me.cmbofrommonth.TabIndex = 10
        '
        'cmbofromday
        '
        Me.cmbofromday.FormattingEnabled = True
        Me.cmbofromday.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbofromday.Location = New System.Drawing.Point(29, 234)
        Me.cmbofromday.Name = "cmbofromday"
        Me.cmbofromday.Size = New System.Drawing.Size(139, 24)
        Me.cmbofromday.TabIndex = 11
        '
        'cmbotomonth
        '
        Me.cmbotomonth.FormattingEnabled = True
        Me.cmbotomonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cmbotomonth.Location = New System.Drawing.Point(238, 204)
        Me.cmbotomonth.Name = "cmbotomonth"
        Me.cmbotomonth.Size = New System.Drawing.Size(139, 24)
        Me.cmbotomonth.TabIndex = 12
        '
        'cmbotoday
        '
        Me.cmbotoday.FormattingEnabled = True
        Me.cmbotoday.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbotoday.Location = New System.Drawing.Point(238, 234)
        Me.cmbotoday.Name = "cmbotoday"
        Me.cmbotoday.Size = New System.Drawing.Size(139, 24)
        Me.cmbotoday.TabIndex = 13
        '
        'optthisyearfrom
        '
        Me.optthisyearfrom.AutoSize = True
        Me.optthisyearfrom.Checked = True
        Me.optthisyearfrom.Location = New System.Drawing.Point(4, 16)
        Me.optthisyearfrom.Name = "optthisyearfrom"
        Me.optthisyearfrom.Size = New System.Drawing.Size(88, 21)
        Me.optthisyearfrom.TabIndex = 14
        Me.optthisyearfrom.TabStop = True
        Me.optthisyearfrom.Text = "This year"
        Me.optthisyearfrom.UseVisualStyleBackColor = True
        '
        'optnextyearfrom
        '
        Me.optnextyearfrom.AutoSize = True
        Me.optnextyearfrom.Location = New System.Drawing.Point(3, 43)
        Me.optnextyearfrom.Name = "optnextyearfrom"
        Me.optnextyearfrom.Size = New System.Drawing.Size(89, 21)
        Me.optnextyearfrom.TabIndex = 15
        Me.optnextyearfrom.Text = "Next year"
        Me.optnextyearfrom.UseVisualStyleBackColor = True
        '
        'optthisyearto
        '
        Me.optthisyearto.AutoSize = True
        Me.optthisyearto.Checked = True
        Me.optthisyearto.Location = New System.Drawing.Point(12, 16)
        Me.optthisyearto.Name = "optthisyearto"
        Me.optthisyearto.Size = New System.Drawing.Size(88, 21)
        Me.optthisyearto.TabIndex = 16
        Me.optthisyearto.TabStop = True
        Me.optthisyearto.Text = "This year"
        Me.optthisyearto.UseVisualStyleBackColor = True
        '
        'optnextyearto
        '
        Me.optnextyearto.AutoSize = True
        Me.optnextyearto.Location = New System.Drawing.Point(11, 43)
        Me.optnextyearto.Name = "optnextyearto"
        Me.optnextyearto.Size = New System.Drawing.Size(89, 21)
        Me.optnextyearto.TabIndex = 17
        Me.optnextyearto.Text = "Next year"
        Me.optnextyearto.UseVisualStyleBackColor = True
        '
        'cmddelete
        '
        Me.cmddelete.Location = New System.Drawing.Point(386, 47)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(90, 33)
        Me.cmddelete.TabIndex = 18
        Me.cmddelete.Text = "Delete All"
        Me.cmddelete.UseMnemonic = False
        Me.cmddelete.UseVisualStyleBackColor = True
        '
        'cmdsave
        '
        Me.cmdsave.Location = New System.Drawing.Point(495, 47)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(186, 33)
        Me.cmdsave.TabIndex = 19
        Me.cmdsave.Text = "Save"
        Me.cmdsave.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(708, 28)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadmeToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ReadmeToolStripMenuItem
        '
        Me.ReadmeToolStripMenuItem.Name = "ReadmeToolStripMenuItem"
        Me.ReadmeToolStripMenuItem.Size = New System.Drawing.Size(133, 24)
        Me.ReadmeToolStripMenuItem.Text = "Readme"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optthisyearto)
        Me.Panel2.Controls.Add(Me.optnextyearto)
        Me.Panel2.Location = New System.Drawing.Point(238, 280)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 72)
        Me.Panel2.TabIndex = 21
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optthisyearfrom)
        Me.Panel3.Controls.Add(Me.optnextyearfrom)
        Me.Panel3.Location = New System.Drawing.Point(29, 280)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(132, 72)
        Me.Panel3.TabIndex = 0
        '
        'cmdclear
        '
        Me.cmdclear.Location = New System.Drawing.Point(495, 89)
        Me.cmdclear.Name = "cmdclear"
        Me.cmdclear.Size = New System.Drawing.Size(186, 33)
        Me.cmdclear.TabIndex = 22
        Me.cmdclear.Text = "Clear"
        Me.cmdclear.UseVisualStyleBackColor = True
        '
        'frmremindem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(708, 411)
        Me.Controls.Add(Me.cmdclear)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdsave)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.cmbotoday)
        Me.Controls.Add(Me.cmbotomonth)
        Me.Controls.Add(Me.cmbofromday)
        Me.Controls.Add(Me.cmbofrommonth)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.frameweekly)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtmsg)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.lbldone)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmremindem"
        Me.Text = "REMINDEM"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.frameweekly.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbldone As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents txtmsg As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optuser1 As System.Windows.Forms.RadioButton
    Friend WithEvents optuser2 As System.Windows.Forms.RadioButton
    Friend WithEvents optuser3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optweekly As System.Windows.Forms.RadioButton
    Friend WithEvents optdaily As System.Windows.Forms.RadioButton
    Friend WithEvents frameweekly As System.Windows.Forms.GroupBox
    Friend WithEvents cmbodaysofweek As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbofrommonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbofromday As System.Windows.Forms.ComboBox
    Friend WithEvents cmbotomonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbotoday As System.Windows.Forms.ComboBox
    Friend WithEvents optthisyearfrom As System.Windows.Forms.RadioButton
    Friend WithEvents optnextyearfrom As System.Windows.Forms.RadioButton
    Friend WithEvents optthisyearto As System.Windows.Forms.RadioButton
    Friend WithEvents optnextyearto As System.Windows.Forms.RadioButton
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadmeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdclear As System.Windows.Forms.Button

End Class
