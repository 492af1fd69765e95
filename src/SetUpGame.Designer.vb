<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetUpGame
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetUpGame))
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.txt_alias_green = New System.Windows.Forms.TextBox()
        Me.txt_alias_lilac = New System.Windows.Forms.TextBox()
        Me.txt_alias_yellow = New System.Windows.Forms.TextBox()
        Me.txt_alias_blue = New System.Windows.Forms.TextBox()
        Me.cmb_yellow = New System.Windows.Forms.ComboBox()
        Me.cmb_lilac = New System.Windows.Forms.ComboBox()
        Me.cmb_green = New System.Windows.Forms.ComboBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.cmb_blue = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_alias = New System.Windows.Forms.Label()
        Me.Lbl_opponent_type = New System.Windows.Forms.Label()
        Me.lbl_pawns = New System.Windows.Forms.Label()
        Me.chk_yellow = New System.Windows.Forms.CheckBox()
        Me.chk_lilac = New System.Windows.Forms.CheckBox()
        Me.chk_green = New System.Windows.Forms.CheckBox()
        Me.chk_blue = New System.Windows.Forms.CheckBox()
        Me.gans_blauw = New System.Windows.Forms.PictureBox()
        Me.gans_groen = New System.Windows.Forms.PictureBox()
        Me.gans_oranje = New System.Windows.Forms.PictureBox()
        Me.gans_wit = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_max_scarabs = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.gans_blauw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gans_groen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gans_oranje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gans_wit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(420, 427)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(129, 25)
        Me.btn_ok.TabIndex = 182
        Me.btn_ok.Text = "&Start Game"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'txt_alias_green
        '
        Me.txt_alias_green.Location = New System.Drawing.Point(420, 154)
        Me.txt_alias_green.MaxLength = 25
        Me.txt_alias_green.Name = "txt_alias_green"
        Me.txt_alias_green.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_green.TabIndex = 181
        Me.txt_alias_green.Text = "Green Scarab"
        '
        'txt_alias_lilac
        '
        Me.txt_alias_lilac.Location = New System.Drawing.Point(420, 223)
        Me.txt_alias_lilac.MaxLength = 25
        Me.txt_alias_lilac.Name = "txt_alias_lilac"
        Me.txt_alias_lilac.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_lilac.TabIndex = 180
        Me.txt_alias_lilac.Text = "Lilac Scarab"
        '
        'txt_alias_yellow
        '
        Me.txt_alias_yellow.Location = New System.Drawing.Point(420, 287)
        Me.txt_alias_yellow.MaxLength = 25
        Me.txt_alias_yellow.Name = "txt_alias_yellow"
        Me.txt_alias_yellow.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_yellow.TabIndex = 177
        Me.txt_alias_yellow.Text = "Yellow Scarab"
        '
        'txt_alias_blue
        '
        Me.txt_alias_blue.Location = New System.Drawing.Point(420, 88)
        Me.txt_alias_blue.MaxLength = 25
        Me.txt_alias_blue.Name = "txt_alias_blue"
        Me.txt_alias_blue.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_blue.TabIndex = 176
        Me.txt_alias_blue.Text = "Blue Scarab"
        '
        'cmb_yellow
        '
        Me.cmb_yellow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_yellow.FormattingEnabled = True
        Me.cmb_yellow.Items.AddRange(New Object() {"Human", "Computer"})
        Me.cmb_yellow.Location = New System.Drawing.Point(207, 287)
        Me.cmb_yellow.Name = "cmb_yellow"
        Me.cmb_yellow.Size = New System.Drawing.Size(148, 21)
        Me.cmb_yellow.TabIndex = 173
        '
        'cmb_lilac
        '
        Me.cmb_lilac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_lilac.FormattingEnabled = True
        Me.cmb_lilac.Items.AddRange(New Object() {"Human", "Computer"})
        Me.cmb_lilac.Location = New System.Drawing.Point(207, 223)
        Me.cmb_lilac.Name = "cmb_lilac"
        Me.cmb_lilac.Size = New System.Drawing.Size(148, 21)
        Me.cmb_lilac.TabIndex = 172
        '
        'cmb_green
        '
        Me.cmb_green.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_green.FormattingEnabled = True
        Me.cmb_green.Items.AddRange(New Object() {"Human", "Computer"})
        Me.cmb_green.Location = New System.Drawing.Point(207, 154)
        Me.cmb_green.Name = "cmb_green"
        Me.cmb_green.Size = New System.Drawing.Size(148, 21)
        Me.cmb_green.TabIndex = 171
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(40, 429)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(115, 23)
        Me.btn_cancel.TabIndex = 170
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'cmb_blue
        '
        Me.cmb_blue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_blue.FormattingEnabled = True
        Me.cmb_blue.Items.AddRange(New Object() {"Human", "Computer"})
        Me.cmb_blue.Location = New System.Drawing.Point(207, 88)
        Me.cmb_blue.Name = "cmb_blue"
        Me.cmb_blue.Size = New System.Drawing.Size(148, 21)
        Me.cmb_blue.TabIndex = 169
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(39, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(559, 1)
        Me.Label2.TabIndex = 168
        '
        'lbl_alias
        '
        Me.lbl_alias.AutoSize = True
        Me.lbl_alias.Location = New System.Drawing.Point(417, 33)
        Me.lbl_alias.Name = "lbl_alias"
        Me.lbl_alias.Size = New System.Drawing.Size(75, 13)
        Me.lbl_alias.TabIndex = 167
        Me.lbl_alias.Text = "Name or Alias:"
        '
        'Lbl_opponent_type
        '
        Me.Lbl_opponent_type.AutoSize = True
        Me.Lbl_opponent_type.Location = New System.Drawing.Point(204, 33)
        Me.Lbl_opponent_type.Name = "Lbl_opponent_type"
        Me.Lbl_opponent_type.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_opponent_type.TabIndex = 166
        Me.Lbl_opponent_type.Text = "Player Type:"
        '
        'lbl_pawns
        '
        Me.lbl_pawns.AutoSize = True
        Me.lbl_pawns.Location = New System.Drawing.Point(37, 33)
        Me.lbl_pawns.Name = "lbl_pawns"
        Me.lbl_pawns.Size = New System.Drawing.Size(74, 13)
        Me.lbl_pawns.TabIndex = 165
        Me.lbl_pawns.Text = "Select Scarab"
        '
        'chk_yellow
        '
        Me.chk_yellow.AutoSize = True
        Me.chk_yellow.Location = New System.Drawing.Point(121, 291)
        Me.chk_yellow.Name = "chk_yellow"
        Me.chk_yellow.Size = New System.Drawing.Size(57, 17)
        Me.chk_yellow.TabIndex = 162
        Me.chk_yellow.Text = "Yellow"
        Me.chk_yellow.UseVisualStyleBackColor = True
        '
        'chk_lilac
        '
        Me.chk_lilac.AutoSize = True
        Me.chk_lilac.Location = New System.Drawing.Point(121, 225)
        Me.chk_lilac.Name = "chk_lilac"
        Me.chk_lilac.Size = New System.Drawing.Size(48, 17)
        Me.chk_lilac.TabIndex = 161
        Me.chk_lilac.Text = "Lilac"
        Me.chk_lilac.UseVisualStyleBackColor = True
        '
        'chk_green
        '
        Me.chk_green.AutoSize = True
        Me.chk_green.Location = New System.Drawing.Point(121, 158)
        Me.chk_green.Name = "chk_green"
        Me.chk_green.Size = New System.Drawing.Size(55, 17)
        Me.chk_green.TabIndex = 160
        Me.chk_green.Text = "Green"
        Me.chk_green.UseVisualStyleBackColor = True
        '
        'chk_blue
        '
        Me.chk_blue.AutoSize = True
        Me.chk_blue.Location = New System.Drawing.Point(121, 92)
        Me.chk_blue.Name = "chk_blue"
        Me.chk_blue.Size = New System.Drawing.Size(47, 17)
        Me.chk_blue.TabIndex = 159
        Me.chk_blue.Text = "Blue"
        Me.chk_blue.UseVisualStyleBackColor = True
        '
        'gans_blauw
        '
        Me.gans_blauw.BackColor = System.Drawing.Color.Transparent
        Me.gans_blauw.Image = CType(resources.GetObject("gans_blauw.Image"), System.Drawing.Image)
        Me.gans_blauw.Location = New System.Drawing.Point(37, 136)
        Me.gans_blauw.Name = "gans_blauw"
        Me.gans_blauw.Size = New System.Drawing.Size(50, 50)
        Me.gans_blauw.TabIndex = 157
        Me.gans_blauw.TabStop = False
        '
        'gans_groen
        '
        Me.gans_groen.BackColor = System.Drawing.Color.Transparent
        Me.gans_groen.Image = CType(resources.GetObject("gans_groen.Image"), System.Drawing.Image)
        Me.gans_groen.Location = New System.Drawing.Point(37, 206)
        Me.gans_groen.Name = "gans_groen"
        Me.gans_groen.Size = New System.Drawing.Size(50, 50)
        Me.gans_groen.TabIndex = 156
        Me.gans_groen.TabStop = False
        '
        'gans_oranje
        '
        Me.gans_oranje.BackColor = System.Drawing.Color.Transparent
        Me.gans_oranje.Image = CType(resources.GetObject("gans_oranje.Image"), System.Drawing.Image)
        Me.gans_oranje.Location = New System.Drawing.Point(37, 274)
        Me.gans_oranje.Name = "gans_oranje"
        Me.gans_oranje.Size = New System.Drawing.Size(50, 50)
        Me.gans_oranje.TabIndex = 155
        Me.gans_oranje.TabStop = False
        '
        'gans_wit
        '
        Me.gans_wit.BackColor = System.Drawing.Color.Transparent
        Me.gans_wit.Image = CType(resources.GetObject("gans_wit.Image"), System.Drawing.Image)
        Me.gans_wit.Location = New System.Drawing.Point(37, 68)
        Me.gans_wit.Name = "gans_wit"
        Me.gans_wit.Size = New System.Drawing.Size(50, 50)
        Me.gans_wit.TabIndex = 153
        Me.gans_wit.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 356)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(401, 13)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "The Game can be played with a minimum of 1 Scarab and a maximum of 6 Scarabs,"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 371)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(318, 13)
        Me.Label3.TabIndex = 184
        Me.Label3.Text = "choose the number of Scarabs per player in this Game (default=3):"
        '
        'cmb_max_scarabs
        '
        Me.cmb_max_scarabs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_max_scarabs.FormattingEnabled = True
        Me.cmb_max_scarabs.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cmb_max_scarabs.Location = New System.Drawing.Point(207, 387)
        Me.cmb_max_scarabs.Name = "cmb_max_scarabs"
        Me.cmb_max_scarabs.Size = New System.Drawing.Size(63, 21)
        Me.cmb_max_scarabs.TabIndex = 185
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(281, 392)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 13)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "Scarab(s) per player"
        '
        'SetUpGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmb_max_scarabs)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.txt_alias_green)
        Me.Controls.Add(Me.txt_alias_lilac)
        Me.Controls.Add(Me.txt_alias_yellow)
        Me.Controls.Add(Me.txt_alias_blue)
        Me.Controls.Add(Me.cmb_yellow)
        Me.Controls.Add(Me.cmb_lilac)
        Me.Controls.Add(Me.cmb_green)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.cmb_blue)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_alias)
        Me.Controls.Add(Me.Lbl_opponent_type)
        Me.Controls.Add(Me.lbl_pawns)
        Me.Controls.Add(Me.chk_yellow)
        Me.Controls.Add(Me.chk_lilac)
        Me.Controls.Add(Me.chk_green)
        Me.Controls.Add(Me.chk_blue)
        Me.Controls.Add(Me.gans_blauw)
        Me.Controls.Add(Me.gans_groen)
        Me.Controls.Add(Me.gans_oranje)
        Me.Controls.Add(Me.gans_wit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "SetUpGame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SetUp Game"
        CType(Me.gans_blauw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gans_groen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gans_oranje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gans_wit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents txt_alias_green As System.Windows.Forms.TextBox
    Friend WithEvents txt_alias_lilac As System.Windows.Forms.TextBox
    Friend WithEvents txt_alias_yellow As System.Windows.Forms.TextBox
    Friend WithEvents txt_alias_blue As System.Windows.Forms.TextBox
    Friend WithEvents cmb_yellow As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_lilac As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_green As System.Windows.Forms.ComboBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents cmb_blue As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_alias As System.Windows.Forms.Label
    Friend WithEvents Lbl_opponent_type As System.Windows.Forms.Label
    Friend WithEvents lbl_pawns As System.Windows.Forms.Label
    Friend WithEvents chk_yellow As System.Windows.Forms.CheckBox
    Friend WithEvents chk_lilac As System.Windows.Forms.CheckBox
    Friend WithEvents chk_green As System.Windows.Forms.CheckBox
    Friend WithEvents chk_blue As System.Windows.Forms.CheckBox
    Friend WithEvents gans_blauw As System.Windows.Forms.PictureBox
    Friend WithEvents gans_groen As System.Windows.Forms.PictureBox
    Friend WithEvents gans_oranje As System.Windows.Forms.PictureBox
    Friend WithEvents gans_wit As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_max_scarabs As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
