<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Graphics
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Graphics))
        Me.pb_blue_scarab_up = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_scarab_up = New System.Windows.Forms.PictureBox()
        Me.pb_green_scarab_up = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_scarab_up = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_lion_up = New System.Windows.Forms.PictureBox()
        Me.pb_green_lion_up = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_lion_up = New System.Windows.Forms.PictureBox()
        Me.pb_blue_lion_up = New System.Windows.Forms.PictureBox()
        Me.pb_blue_scarab_down = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_scarab_down = New System.Windows.Forms.PictureBox()
        Me.pb_green_scarab_down = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_scarab_down = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_lion_down = New System.Windows.Forms.PictureBox()
        Me.pb_green_lion_down = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_lion_down = New System.Windows.Forms.PictureBox()
        Me.pb_blue_lion_down = New System.Windows.Forms.PictureBox()
        Me.pb_grey_scarab = New System.Windows.Forms.PictureBox()
        Me.pb_cast_active = New System.Windows.Forms.PictureBox()
        Me.pb_cast_inactive = New System.Windows.Forms.PictureBox()
        Me.pb_cast_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_reset_game_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_reset_game_inactive = New System.Windows.Forms.PictureBox()
        Me.pb_reset_game_active = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_active = New System.Windows.Forms.PictureBox()
        Me.pb_blue_scarab_75x75 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_scarab_75x75 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_scarab_75x75 = New System.Windows.Forms.PictureBox()
        Me.pb_green_scarab_75x75 = New System.Windows.Forms.PictureBox()
        Me.pb_grey_scarab_75x75 = New System.Windows.Forms.PictureBox()
        Me.Die = New System.Windows.Forms.PictureBox()
        Me.Zes = New System.Windows.Forms.PictureBox()
        Me.Vijf = New System.Windows.Forms.PictureBox()
        Me.Vier = New System.Windows.Forms.PictureBox()
        Me.Drie = New System.Windows.Forms.PictureBox()
        Me.Twee = New System.Windows.Forms.PictureBox()
        Me.Een = New System.Windows.Forms.PictureBox()
        Me.pb_help = New System.Windows.Forms.PictureBox()
        Me.pb_help_gotfocus = New System.Windows.Forms.PictureBox()
        Me.Blank = New System.Windows.Forms.PictureBox()
        Me.blue_arrow_up = New System.Windows.Forms.PictureBox()
        Me.yellow_arrow_down = New System.Windows.Forms.PictureBox()
        Me.yellow_arrow_up = New System.Windows.Forms.PictureBox()
        Me.lilac_arrow_down = New System.Windows.Forms.PictureBox()
        Me.lilac_arrow_up = New System.Windows.Forms.PictureBox()
        Me.green_arrow_down = New System.Windows.Forms.PictureBox()
        Me.green_arrow_up = New System.Windows.Forms.PictureBox()
        Me.blue_arrow_down = New System.Windows.Forms.PictureBox()
        Me.arrow_blue_down_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_green_up_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_green_down_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_lilac_up_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_lilac_down_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_yellow_up_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_yellow_down_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_blue_up_45 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_biter = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_biter = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_biter = New System.Windows.Forms.PictureBox()
        Me.pb_green_biter = New System.Windows.Forms.PictureBox()
        CType(Me.pb_blue_scarab_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_scarab_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_scarab_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_scarab_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_lion_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_lion_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_lion_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_lion_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_scarab_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_scarab_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_scarab_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_scarab_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_lion_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_lion_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_lion_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_lion_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_grey_scarab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_reset_game_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_reset_game_inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_reset_game_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_scarab_75x75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_scarab_75x75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_scarab_75x75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_scarab_75x75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_grey_scarab_75x75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vijf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Twee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Een, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_help, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_help_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blue_arrow_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yellow_arrow_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.yellow_arrow_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lilac_arrow_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lilac_arrow_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_arrow_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_arrow_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blue_arrow_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_blue_down_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_green_up_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_green_down_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_lilac_up_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_lilac_down_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_yellow_up_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_yellow_down_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_blue_up_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_biter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_biter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_biter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_biter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_blue_scarab_up
        '
        Me.pb_blue_scarab_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_scarab_up.Image = CType(resources.GetObject("pb_blue_scarab_up.Image"), System.Drawing.Image)
        Me.pb_blue_scarab_up.Location = New System.Drawing.Point(21, 29)
        Me.pb_blue_scarab_up.Name = "pb_blue_scarab_up"
        Me.pb_blue_scarab_up.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_scarab_up.TabIndex = 141
        Me.pb_blue_scarab_up.TabStop = False
        '
        'pb_yellow_scarab_up
        '
        Me.pb_yellow_scarab_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_scarab_up.Image = CType(resources.GetObject("pb_yellow_scarab_up.Image"), System.Drawing.Image)
        Me.pb_yellow_scarab_up.Location = New System.Drawing.Point(174, 29)
        Me.pb_yellow_scarab_up.Name = "pb_yellow_scarab_up"
        Me.pb_yellow_scarab_up.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_scarab_up.TabIndex = 142
        Me.pb_yellow_scarab_up.TabStop = False
        '
        'pb_green_scarab_up
        '
        Me.pb_green_scarab_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_scarab_up.Image = CType(resources.GetObject("pb_green_scarab_up.Image"), System.Drawing.Image)
        Me.pb_green_scarab_up.Location = New System.Drawing.Point(123, 29)
        Me.pb_green_scarab_up.Name = "pb_green_scarab_up"
        Me.pb_green_scarab_up.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_scarab_up.TabIndex = 143
        Me.pb_green_scarab_up.TabStop = False
        '
        'pb_lilac_scarab_up
        '
        Me.pb_lilac_scarab_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_scarab_up.Image = CType(resources.GetObject("pb_lilac_scarab_up.Image"), System.Drawing.Image)
        Me.pb_lilac_scarab_up.Location = New System.Drawing.Point(72, 29)
        Me.pb_lilac_scarab_up.Name = "pb_lilac_scarab_up"
        Me.pb_lilac_scarab_up.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_scarab_up.TabIndex = 144
        Me.pb_lilac_scarab_up.TabStop = False
        '
        'pb_lilac_lion_up
        '
        Me.pb_lilac_lion_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_lion_up.Image = CType(resources.GetObject("pb_lilac_lion_up.Image"), System.Drawing.Image)
        Me.pb_lilac_lion_up.Location = New System.Drawing.Point(297, 29)
        Me.pb_lilac_lion_up.Name = "pb_lilac_lion_up"
        Me.pb_lilac_lion_up.Size = New System.Drawing.Size(50, 50)
        Me.pb_lilac_lion_up.TabIndex = 148
        Me.pb_lilac_lion_up.TabStop = False
        '
        'pb_green_lion_up
        '
        Me.pb_green_lion_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_lion_up.Image = CType(resources.GetObject("pb_green_lion_up.Image"), System.Drawing.Image)
        Me.pb_green_lion_up.Location = New System.Drawing.Point(348, 29)
        Me.pb_green_lion_up.Name = "pb_green_lion_up"
        Me.pb_green_lion_up.Size = New System.Drawing.Size(50, 50)
        Me.pb_green_lion_up.TabIndex = 147
        Me.pb_green_lion_up.TabStop = False
        '
        'pb_yellow_lion_up
        '
        Me.pb_yellow_lion_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_lion_up.Image = CType(resources.GetObject("pb_yellow_lion_up.Image"), System.Drawing.Image)
        Me.pb_yellow_lion_up.Location = New System.Drawing.Point(399, 29)
        Me.pb_yellow_lion_up.Name = "pb_yellow_lion_up"
        Me.pb_yellow_lion_up.Size = New System.Drawing.Size(50, 50)
        Me.pb_yellow_lion_up.TabIndex = 146
        Me.pb_yellow_lion_up.TabStop = False
        '
        'pb_blue_lion_up
        '
        Me.pb_blue_lion_up.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_lion_up.Image = CType(resources.GetObject("pb_blue_lion_up.Image"), System.Drawing.Image)
        Me.pb_blue_lion_up.Location = New System.Drawing.Point(246, 29)
        Me.pb_blue_lion_up.Name = "pb_blue_lion_up"
        Me.pb_blue_lion_up.Size = New System.Drawing.Size(50, 50)
        Me.pb_blue_lion_up.TabIndex = 145
        Me.pb_blue_lion_up.TabStop = False
        '
        'pb_blue_scarab_down
        '
        Me.pb_blue_scarab_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_scarab_down.Image = CType(resources.GetObject("pb_blue_scarab_down.Image"), System.Drawing.Image)
        Me.pb_blue_scarab_down.Location = New System.Drawing.Point(21, 117)
        Me.pb_blue_scarab_down.Name = "pb_blue_scarab_down"
        Me.pb_blue_scarab_down.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_scarab_down.TabIndex = 149
        Me.pb_blue_scarab_down.TabStop = False
        '
        'pb_yellow_scarab_down
        '
        Me.pb_yellow_scarab_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_scarab_down.Image = CType(resources.GetObject("pb_yellow_scarab_down.Image"), System.Drawing.Image)
        Me.pb_yellow_scarab_down.Location = New System.Drawing.Point(174, 117)
        Me.pb_yellow_scarab_down.Name = "pb_yellow_scarab_down"
        Me.pb_yellow_scarab_down.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_scarab_down.TabIndex = 150
        Me.pb_yellow_scarab_down.TabStop = False
        '
        'pb_green_scarab_down
        '
        Me.pb_green_scarab_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_scarab_down.Image = CType(resources.GetObject("pb_green_scarab_down.Image"), System.Drawing.Image)
        Me.pb_green_scarab_down.Location = New System.Drawing.Point(123, 117)
        Me.pb_green_scarab_down.Name = "pb_green_scarab_down"
        Me.pb_green_scarab_down.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_scarab_down.TabIndex = 151
        Me.pb_green_scarab_down.TabStop = False
        '
        'pb_lilac_scarab_down
        '
        Me.pb_lilac_scarab_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_scarab_down.Image = CType(resources.GetObject("pb_lilac_scarab_down.Image"), System.Drawing.Image)
        Me.pb_lilac_scarab_down.Location = New System.Drawing.Point(72, 117)
        Me.pb_lilac_scarab_down.Name = "pb_lilac_scarab_down"
        Me.pb_lilac_scarab_down.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_scarab_down.TabIndex = 152
        Me.pb_lilac_scarab_down.TabStop = False
        '
        'pb_lilac_lion_down
        '
        Me.pb_lilac_lion_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_lion_down.Image = CType(resources.GetObject("pb_lilac_lion_down.Image"), System.Drawing.Image)
        Me.pb_lilac_lion_down.Location = New System.Drawing.Point(297, 117)
        Me.pb_lilac_lion_down.Name = "pb_lilac_lion_down"
        Me.pb_lilac_lion_down.Size = New System.Drawing.Size(50, 50)
        Me.pb_lilac_lion_down.TabIndex = 156
        Me.pb_lilac_lion_down.TabStop = False
        '
        'pb_green_lion_down
        '
        Me.pb_green_lion_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_lion_down.Image = CType(resources.GetObject("pb_green_lion_down.Image"), System.Drawing.Image)
        Me.pb_green_lion_down.Location = New System.Drawing.Point(348, 117)
        Me.pb_green_lion_down.Name = "pb_green_lion_down"
        Me.pb_green_lion_down.Size = New System.Drawing.Size(50, 50)
        Me.pb_green_lion_down.TabIndex = 155
        Me.pb_green_lion_down.TabStop = False
        '
        'pb_yellow_lion_down
        '
        Me.pb_yellow_lion_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_lion_down.Image = CType(resources.GetObject("pb_yellow_lion_down.Image"), System.Drawing.Image)
        Me.pb_yellow_lion_down.Location = New System.Drawing.Point(399, 117)
        Me.pb_yellow_lion_down.Name = "pb_yellow_lion_down"
        Me.pb_yellow_lion_down.Size = New System.Drawing.Size(50, 50)
        Me.pb_yellow_lion_down.TabIndex = 154
        Me.pb_yellow_lion_down.TabStop = False
        '
        'pb_blue_lion_down
        '
        Me.pb_blue_lion_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_lion_down.Image = CType(resources.GetObject("pb_blue_lion_down.Image"), System.Drawing.Image)
        Me.pb_blue_lion_down.Location = New System.Drawing.Point(246, 117)
        Me.pb_blue_lion_down.Name = "pb_blue_lion_down"
        Me.pb_blue_lion_down.Size = New System.Drawing.Size(50, 50)
        Me.pb_blue_lion_down.TabIndex = 153
        Me.pb_blue_lion_down.TabStop = False
        '
        'pb_grey_scarab
        '
        Me.pb_grey_scarab.BackColor = System.Drawing.Color.Transparent
        Me.pb_grey_scarab.Image = CType(resources.GetObject("pb_grey_scarab.Image"), System.Drawing.Image)
        Me.pb_grey_scarab.Location = New System.Drawing.Point(21, 191)
        Me.pb_grey_scarab.Name = "pb_grey_scarab"
        Me.pb_grey_scarab.Size = New System.Drawing.Size(45, 45)
        Me.pb_grey_scarab.TabIndex = 157
        Me.pb_grey_scarab.TabStop = False
        '
        'pb_cast_active
        '
        Me.pb_cast_active.Image = CType(resources.GetObject("pb_cast_active.Image"), System.Drawing.Image)
        Me.pb_cast_active.Location = New System.Drawing.Point(94, 191)
        Me.pb_cast_active.Name = "pb_cast_active"
        Me.pb_cast_active.Size = New System.Drawing.Size(125, 26)
        Me.pb_cast_active.TabIndex = 160
        Me.pb_cast_active.TabStop = False
        '
        'pb_cast_inactive
        '
        Me.pb_cast_inactive.Image = CType(resources.GetObject("pb_cast_inactive.Image"), System.Drawing.Image)
        Me.pb_cast_inactive.Location = New System.Drawing.Point(356, 191)
        Me.pb_cast_inactive.Name = "pb_cast_inactive"
        Me.pb_cast_inactive.Size = New System.Drawing.Size(125, 26)
        Me.pb_cast_inactive.TabIndex = 161
        Me.pb_cast_inactive.TabStop = False
        '
        'pb_cast_gotfocus
        '
        Me.pb_cast_gotfocus.Image = CType(resources.GetObject("pb_cast_gotfocus.Image"), System.Drawing.Image)
        Me.pb_cast_gotfocus.Location = New System.Drawing.Point(225, 191)
        Me.pb_cast_gotfocus.Name = "pb_cast_gotfocus"
        Me.pb_cast_gotfocus.Size = New System.Drawing.Size(125, 26)
        Me.pb_cast_gotfocus.TabIndex = 162
        Me.pb_cast_gotfocus.TabStop = False
        '
        'pb_reset_game_gotfocus
        '
        Me.pb_reset_game_gotfocus.Image = CType(resources.GetObject("pb_reset_game_gotfocus.Image"), System.Drawing.Image)
        Me.pb_reset_game_gotfocus.Location = New System.Drawing.Point(72, 309)
        Me.pb_reset_game_gotfocus.Name = "pb_reset_game_gotfocus"
        Me.pb_reset_game_gotfocus.Size = New System.Drawing.Size(107, 26)
        Me.pb_reset_game_gotfocus.TabIndex = 445
        Me.pb_reset_game_gotfocus.TabStop = False
        '
        'pb_reset_game_inactive
        '
        Me.pb_reset_game_inactive.Image = CType(resources.GetObject("pb_reset_game_inactive.Image"), System.Drawing.Image)
        Me.pb_reset_game_inactive.Location = New System.Drawing.Point(72, 245)
        Me.pb_reset_game_inactive.Name = "pb_reset_game_inactive"
        Me.pb_reset_game_inactive.Size = New System.Drawing.Size(107, 26)
        Me.pb_reset_game_inactive.TabIndex = 444
        Me.pb_reset_game_inactive.TabStop = False
        '
        'pb_reset_game_active
        '
        Me.pb_reset_game_active.Image = CType(resources.GetObject("pb_reset_game_active.Image"), System.Drawing.Image)
        Me.pb_reset_game_active.Location = New System.Drawing.Point(72, 277)
        Me.pb_reset_game_active.Name = "pb_reset_game_active"
        Me.pb_reset_game_active.Size = New System.Drawing.Size(107, 26)
        Me.pb_reset_game_active.TabIndex = 443
        Me.pb_reset_game_active.TabStop = False
        '
        'pb_new_game_gotfocus
        '
        Me.pb_new_game_gotfocus.Image = CType(resources.GetObject("pb_new_game_gotfocus.Image"), System.Drawing.Image)
        Me.pb_new_game_gotfocus.Location = New System.Drawing.Point(208, 245)
        Me.pb_new_game_gotfocus.Name = "pb_new_game_gotfocus"
        Me.pb_new_game_gotfocus.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_gotfocus.TabIndex = 442
        Me.pb_new_game_gotfocus.TabStop = False
        '
        'pb_new_game_active
        '
        Me.pb_new_game_active.Image = CType(resources.GetObject("pb_new_game_active.Image"), System.Drawing.Image)
        Me.pb_new_game_active.Location = New System.Drawing.Point(208, 277)
        Me.pb_new_game_active.Name = "pb_new_game_active"
        Me.pb_new_game_active.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_active.TabIndex = 441
        Me.pb_new_game_active.TabStop = False
        '
        'pb_blue_scarab_75x75
        '
        Me.pb_blue_scarab_75x75.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_scarab_75x75.Image = CType(resources.GetObject("pb_blue_scarab_75x75.Image"), System.Drawing.Image)
        Me.pb_blue_scarab_75x75.Location = New System.Drawing.Point(323, 245)
        Me.pb_blue_scarab_75x75.Name = "pb_blue_scarab_75x75"
        Me.pb_blue_scarab_75x75.Size = New System.Drawing.Size(75, 75)
        Me.pb_blue_scarab_75x75.TabIndex = 446
        Me.pb_blue_scarab_75x75.TabStop = False
        '
        'pb_yellow_scarab_75x75
        '
        Me.pb_yellow_scarab_75x75.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_scarab_75x75.Image = CType(resources.GetObject("pb_yellow_scarab_75x75.Image"), System.Drawing.Image)
        Me.pb_yellow_scarab_75x75.Location = New System.Drawing.Point(568, 245)
        Me.pb_yellow_scarab_75x75.Name = "pb_yellow_scarab_75x75"
        Me.pb_yellow_scarab_75x75.Size = New System.Drawing.Size(75, 75)
        Me.pb_yellow_scarab_75x75.TabIndex = 447
        Me.pb_yellow_scarab_75x75.TabStop = False
        '
        'pb_lilac_scarab_75x75
        '
        Me.pb_lilac_scarab_75x75.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_scarab_75x75.Image = CType(resources.GetObject("pb_lilac_scarab_75x75.Image"), System.Drawing.Image)
        Me.pb_lilac_scarab_75x75.Location = New System.Drawing.Point(487, 245)
        Me.pb_lilac_scarab_75x75.Name = "pb_lilac_scarab_75x75"
        Me.pb_lilac_scarab_75x75.Size = New System.Drawing.Size(75, 75)
        Me.pb_lilac_scarab_75x75.TabIndex = 448
        Me.pb_lilac_scarab_75x75.TabStop = False
        '
        'pb_green_scarab_75x75
        '
        Me.pb_green_scarab_75x75.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_scarab_75x75.Image = CType(resources.GetObject("pb_green_scarab_75x75.Image"), System.Drawing.Image)
        Me.pb_green_scarab_75x75.Location = New System.Drawing.Point(406, 245)
        Me.pb_green_scarab_75x75.Name = "pb_green_scarab_75x75"
        Me.pb_green_scarab_75x75.Size = New System.Drawing.Size(75, 75)
        Me.pb_green_scarab_75x75.TabIndex = 449
        Me.pb_green_scarab_75x75.TabStop = False
        '
        'pb_grey_scarab_75x75
        '
        Me.pb_grey_scarab_75x75.BackColor = System.Drawing.Color.Transparent
        Me.pb_grey_scarab_75x75.Image = CType(resources.GetObject("pb_grey_scarab_75x75.Image"), System.Drawing.Image)
        Me.pb_grey_scarab_75x75.Location = New System.Drawing.Point(649, 245)
        Me.pb_grey_scarab_75x75.Name = "pb_grey_scarab_75x75"
        Me.pb_grey_scarab_75x75.Size = New System.Drawing.Size(75, 75)
        Me.pb_grey_scarab_75x75.TabIndex = 450
        Me.pb_grey_scarab_75x75.TabStop = False
        '
        'Die
        '
        Me.Die.BackColor = System.Drawing.Color.Transparent
        Me.Die.Image = CType(resources.GetObject("Die.Image"), System.Drawing.Image)
        Me.Die.Location = New System.Drawing.Point(208, 347)
        Me.Die.Name = "Die"
        Me.Die.Size = New System.Drawing.Size(40, 40)
        Me.Die.TabIndex = 451
        Me.Die.TabStop = False
        '
        'Zes
        '
        Me.Zes.BackColor = System.Drawing.Color.Transparent
        Me.Zes.Image = CType(resources.GetObject("Zes.Image"), System.Drawing.Image)
        Me.Zes.Location = New System.Drawing.Point(551, 347)
        Me.Zes.Name = "Zes"
        Me.Zes.Size = New System.Drawing.Size(40, 40)
        Me.Zes.TabIndex = 452
        Me.Zes.TabStop = False
        '
        'Vijf
        '
        Me.Vijf.BackColor = System.Drawing.Color.Transparent
        Me.Vijf.Image = CType(resources.GetObject("Vijf.Image"), System.Drawing.Image)
        Me.Vijf.Location = New System.Drawing.Point(494, 347)
        Me.Vijf.Name = "Vijf"
        Me.Vijf.Size = New System.Drawing.Size(40, 40)
        Me.Vijf.TabIndex = 453
        Me.Vijf.TabStop = False
        '
        'Vier
        '
        Me.Vier.BackColor = System.Drawing.Color.Transparent
        Me.Vier.Image = CType(resources.GetObject("Vier.Image"), System.Drawing.Image)
        Me.Vier.Location = New System.Drawing.Point(441, 347)
        Me.Vier.Name = "Vier"
        Me.Vier.Size = New System.Drawing.Size(40, 40)
        Me.Vier.TabIndex = 454
        Me.Vier.TabStop = False
        '
        'Drie
        '
        Me.Drie.BackColor = System.Drawing.Color.Transparent
        Me.Drie.Image = CType(resources.GetObject("Drie.Image"), System.Drawing.Image)
        Me.Drie.Location = New System.Drawing.Point(381, 347)
        Me.Drie.Name = "Drie"
        Me.Drie.Size = New System.Drawing.Size(40, 40)
        Me.Drie.TabIndex = 455
        Me.Drie.TabStop = False
        '
        'Twee
        '
        Me.Twee.BackColor = System.Drawing.Color.Transparent
        Me.Twee.Image = CType(resources.GetObject("Twee.Image"), System.Drawing.Image)
        Me.Twee.Location = New System.Drawing.Point(323, 347)
        Me.Twee.Name = "Twee"
        Me.Twee.Size = New System.Drawing.Size(40, 40)
        Me.Twee.TabIndex = 456
        Me.Twee.TabStop = False
        '
        'Een
        '
        Me.Een.BackColor = System.Drawing.Color.Transparent
        Me.Een.Image = CType(resources.GetObject("Een.Image"), System.Drawing.Image)
        Me.Een.Location = New System.Drawing.Point(265, 347)
        Me.Een.Name = "Een"
        Me.Een.Size = New System.Drawing.Size(40, 40)
        Me.Een.TabIndex = 457
        Me.Een.TabStop = False
        '
        'pb_help
        '
        Me.pb_help.BackColor = System.Drawing.Color.Transparent
        Me.pb_help.Image = CType(resources.GetObject("pb_help.Image"), System.Drawing.Image)
        Me.pb_help.Location = New System.Drawing.Point(606, 347)
        Me.pb_help.Name = "pb_help"
        Me.pb_help.Size = New System.Drawing.Size(32, 18)
        Me.pb_help.TabIndex = 458
        Me.pb_help.TabStop = False
        '
        'pb_help_gotfocus
        '
        Me.pb_help_gotfocus.BackColor = System.Drawing.Color.Transparent
        Me.pb_help_gotfocus.Image = CType(resources.GetObject("pb_help_gotfocus.Image"), System.Drawing.Image)
        Me.pb_help_gotfocus.Location = New System.Drawing.Point(606, 371)
        Me.pb_help_gotfocus.Name = "pb_help_gotfocus"
        Me.pb_help_gotfocus.Size = New System.Drawing.Size(32, 18)
        Me.pb_help_gotfocus.TabIndex = 459
        Me.pb_help_gotfocus.TabStop = False
        '
        'Blank
        '
        Me.Blank.BackColor = System.Drawing.Color.Transparent
        Me.Blank.Image = CType(resources.GetObject("Blank.Image"), System.Drawing.Image)
        Me.Blank.Location = New System.Drawing.Point(160, 346)
        Me.Blank.Name = "Blank"
        Me.Blank.Size = New System.Drawing.Size(40, 40)
        Me.Blank.TabIndex = 460
        Me.Blank.TabStop = False
        '
        'blue_arrow_up
        '
        Me.blue_arrow_up.Image = CType(resources.GetObject("blue_arrow_up.Image"), System.Drawing.Image)
        Me.blue_arrow_up.Location = New System.Drawing.Point(53, 412)
        Me.blue_arrow_up.Name = "blue_arrow_up"
        Me.blue_arrow_up.Size = New System.Drawing.Size(23, 53)
        Me.blue_arrow_up.TabIndex = 461
        Me.blue_arrow_up.TabStop = False
        '
        'yellow_arrow_down
        '
        Me.yellow_arrow_down.Image = CType(resources.GetObject("yellow_arrow_down.Image"), System.Drawing.Image)
        Me.yellow_arrow_down.Location = New System.Drawing.Point(323, 412)
        Me.yellow_arrow_down.Name = "yellow_arrow_down"
        Me.yellow_arrow_down.Size = New System.Drawing.Size(23, 53)
        Me.yellow_arrow_down.TabIndex = 463
        Me.yellow_arrow_down.TabStop = False
        '
        'yellow_arrow_up
        '
        Me.yellow_arrow_up.Image = CType(resources.GetObject("yellow_arrow_up.Image"), System.Drawing.Image)
        Me.yellow_arrow_up.Location = New System.Drawing.Point(282, 412)
        Me.yellow_arrow_up.Name = "yellow_arrow_up"
        Me.yellow_arrow_up.Size = New System.Drawing.Size(23, 53)
        Me.yellow_arrow_up.TabIndex = 464
        Me.yellow_arrow_up.TabStop = False
        '
        'lilac_arrow_down
        '
        Me.lilac_arrow_down.Image = CType(resources.GetObject("lilac_arrow_down.Image"), System.Drawing.Image)
        Me.lilac_arrow_down.Location = New System.Drawing.Point(246, 412)
        Me.lilac_arrow_down.Name = "lilac_arrow_down"
        Me.lilac_arrow_down.Size = New System.Drawing.Size(23, 53)
        Me.lilac_arrow_down.TabIndex = 465
        Me.lilac_arrow_down.TabStop = False
        '
        'lilac_arrow_up
        '
        Me.lilac_arrow_up.Image = CType(resources.GetObject("lilac_arrow_up.Image"), System.Drawing.Image)
        Me.lilac_arrow_up.Location = New System.Drawing.Point(208, 412)
        Me.lilac_arrow_up.Name = "lilac_arrow_up"
        Me.lilac_arrow_up.Size = New System.Drawing.Size(23, 53)
        Me.lilac_arrow_up.TabIndex = 466
        Me.lilac_arrow_up.TabStop = False
        '
        'green_arrow_down
        '
        Me.green_arrow_down.Image = CType(resources.GetObject("green_arrow_down.Image"), System.Drawing.Image)
        Me.green_arrow_down.Location = New System.Drawing.Point(174, 412)
        Me.green_arrow_down.Name = "green_arrow_down"
        Me.green_arrow_down.Size = New System.Drawing.Size(23, 53)
        Me.green_arrow_down.TabIndex = 467
        Me.green_arrow_down.TabStop = False
        '
        'green_arrow_up
        '
        Me.green_arrow_up.Image = CType(resources.GetObject("green_arrow_up.Image"), System.Drawing.Image)
        Me.green_arrow_up.Location = New System.Drawing.Point(136, 412)
        Me.green_arrow_up.Name = "green_arrow_up"
        Me.green_arrow_up.Size = New System.Drawing.Size(23, 53)
        Me.green_arrow_up.TabIndex = 468
        Me.green_arrow_up.TabStop = False
        '
        'blue_arrow_down
        '
        Me.blue_arrow_down.Image = CType(resources.GetObject("blue_arrow_down.Image"), System.Drawing.Image)
        Me.blue_arrow_down.Location = New System.Drawing.Point(94, 412)
        Me.blue_arrow_down.Name = "blue_arrow_down"
        Me.blue_arrow_down.Size = New System.Drawing.Size(23, 53)
        Me.blue_arrow_down.TabIndex = 469
        Me.blue_arrow_down.TabStop = False
        '
        'arrow_blue_down_45
        '
        Me.arrow_blue_down_45.Image = CType(resources.GetObject("arrow_blue_down_45.Image"), System.Drawing.Image)
        Me.arrow_blue_down_45.Location = New System.Drawing.Point(437, 412)
        Me.arrow_blue_down_45.Name = "arrow_blue_down_45"
        Me.arrow_blue_down_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_blue_down_45.TabIndex = 477
        Me.arrow_blue_down_45.TabStop = False
        '
        'arrow_green_up_45
        '
        Me.arrow_green_up_45.Image = CType(resources.GetObject("arrow_green_up_45.Image"), System.Drawing.Image)
        Me.arrow_green_up_45.Location = New System.Drawing.Point(479, 412)
        Me.arrow_green_up_45.Name = "arrow_green_up_45"
        Me.arrow_green_up_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_green_up_45.TabIndex = 476
        Me.arrow_green_up_45.TabStop = False
        '
        'arrow_green_down_45
        '
        Me.arrow_green_down_45.Image = CType(resources.GetObject("arrow_green_down_45.Image"), System.Drawing.Image)
        Me.arrow_green_down_45.Location = New System.Drawing.Point(517, 412)
        Me.arrow_green_down_45.Name = "arrow_green_down_45"
        Me.arrow_green_down_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_green_down_45.TabIndex = 475
        Me.arrow_green_down_45.TabStop = False
        '
        'arrow_lilac_up_45
        '
        Me.arrow_lilac_up_45.Image = CType(resources.GetObject("arrow_lilac_up_45.Image"), System.Drawing.Image)
        Me.arrow_lilac_up_45.Location = New System.Drawing.Point(551, 412)
        Me.arrow_lilac_up_45.Name = "arrow_lilac_up_45"
        Me.arrow_lilac_up_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_lilac_up_45.TabIndex = 474
        Me.arrow_lilac_up_45.TabStop = False
        '
        'arrow_lilac_down_45
        '
        Me.arrow_lilac_down_45.Image = CType(resources.GetObject("arrow_lilac_down_45.Image"), System.Drawing.Image)
        Me.arrow_lilac_down_45.Location = New System.Drawing.Point(589, 412)
        Me.arrow_lilac_down_45.Name = "arrow_lilac_down_45"
        Me.arrow_lilac_down_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_lilac_down_45.TabIndex = 473
        Me.arrow_lilac_down_45.TabStop = False
        '
        'arrow_yellow_up_45
        '
        Me.arrow_yellow_up_45.Image = CType(resources.GetObject("arrow_yellow_up_45.Image"), System.Drawing.Image)
        Me.arrow_yellow_up_45.Location = New System.Drawing.Point(625, 412)
        Me.arrow_yellow_up_45.Name = "arrow_yellow_up_45"
        Me.arrow_yellow_up_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_yellow_up_45.TabIndex = 472
        Me.arrow_yellow_up_45.TabStop = False
        '
        'arrow_yellow_down_45
        '
        Me.arrow_yellow_down_45.Image = CType(resources.GetObject("arrow_yellow_down_45.Image"), System.Drawing.Image)
        Me.arrow_yellow_down_45.Location = New System.Drawing.Point(666, 412)
        Me.arrow_yellow_down_45.Name = "arrow_yellow_down_45"
        Me.arrow_yellow_down_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_yellow_down_45.TabIndex = 471
        Me.arrow_yellow_down_45.TabStop = False
        '
        'arrow_blue_up_45
        '
        Me.arrow_blue_up_45.Image = CType(resources.GetObject("arrow_blue_up_45.Image"), System.Drawing.Image)
        Me.arrow_blue_up_45.Location = New System.Drawing.Point(396, 412)
        Me.arrow_blue_up_45.Name = "arrow_blue_up_45"
        Me.arrow_blue_up_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_blue_up_45.TabIndex = 470
        Me.arrow_blue_up_45.TabStop = False
        '
        'pb_blue_biter
        '
        Me.pb_blue_biter.Image = CType(resources.GetObject("pb_blue_biter.Image"), System.Drawing.Image)
        Me.pb_blue_biter.Location = New System.Drawing.Point(498, 36)
        Me.pb_blue_biter.Name = "pb_blue_biter"
        Me.pb_blue_biter.Size = New System.Drawing.Size(30, 32)
        Me.pb_blue_biter.TabIndex = 478
        Me.pb_blue_biter.TabStop = False
        '
        'pb_yellow_biter
        '
        Me.pb_yellow_biter.Image = CType(resources.GetObject("pb_yellow_biter.Image"), System.Drawing.Image)
        Me.pb_yellow_biter.Location = New System.Drawing.Point(615, 36)
        Me.pb_yellow_biter.Name = "pb_yellow_biter"
        Me.pb_yellow_biter.Size = New System.Drawing.Size(30, 32)
        Me.pb_yellow_biter.TabIndex = 479
        Me.pb_yellow_biter.TabStop = False
        '
        'pb_lilac_biter
        '
        Me.pb_lilac_biter.Image = CType(resources.GetObject("pb_lilac_biter.Image"), System.Drawing.Image)
        Me.pb_lilac_biter.Location = New System.Drawing.Point(579, 36)
        Me.pb_lilac_biter.Name = "pb_lilac_biter"
        Me.pb_lilac_biter.Size = New System.Drawing.Size(30, 32)
        Me.pb_lilac_biter.TabIndex = 480
        Me.pb_lilac_biter.TabStop = False
        '
        'pb_green_biter
        '
        Me.pb_green_biter.Image = CType(resources.GetObject("pb_green_biter.Image"), System.Drawing.Image)
        Me.pb_green_biter.Location = New System.Drawing.Point(541, 36)
        Me.pb_green_biter.Name = "pb_green_biter"
        Me.pb_green_biter.Size = New System.Drawing.Size(30, 32)
        Me.pb_green_biter.TabIndex = 481
        Me.pb_green_biter.TabStop = False
        '
        'Graphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 577)
        Me.Controls.Add(Me.pb_green_biter)
        Me.Controls.Add(Me.pb_lilac_biter)
        Me.Controls.Add(Me.pb_yellow_biter)
        Me.Controls.Add(Me.pb_blue_biter)
        Me.Controls.Add(Me.arrow_blue_down_45)
        Me.Controls.Add(Me.arrow_green_up_45)
        Me.Controls.Add(Me.arrow_green_down_45)
        Me.Controls.Add(Me.arrow_lilac_up_45)
        Me.Controls.Add(Me.arrow_lilac_down_45)
        Me.Controls.Add(Me.arrow_yellow_up_45)
        Me.Controls.Add(Me.arrow_yellow_down_45)
        Me.Controls.Add(Me.arrow_blue_up_45)
        Me.Controls.Add(Me.blue_arrow_down)
        Me.Controls.Add(Me.green_arrow_up)
        Me.Controls.Add(Me.green_arrow_down)
        Me.Controls.Add(Me.lilac_arrow_up)
        Me.Controls.Add(Me.lilac_arrow_down)
        Me.Controls.Add(Me.yellow_arrow_up)
        Me.Controls.Add(Me.yellow_arrow_down)
        Me.Controls.Add(Me.blue_arrow_up)
        Me.Controls.Add(Me.Blank)
        Me.Controls.Add(Me.pb_help_gotfocus)
        Me.Controls.Add(Me.pb_help)
        Me.Controls.Add(Me.Een)
        Me.Controls.Add(Me.Twee)
        Me.Controls.Add(Me.Drie)
        Me.Controls.Add(Me.Vier)
        Me.Controls.Add(Me.Vijf)
        Me.Controls.Add(Me.Zes)
        Me.Controls.Add(Me.Die)
        Me.Controls.Add(Me.pb_grey_scarab_75x75)
        Me.Controls.Add(Me.pb_green_scarab_75x75)
        Me.Controls.Add(Me.pb_lilac_scarab_75x75)
        Me.Controls.Add(Me.pb_yellow_scarab_75x75)
        Me.Controls.Add(Me.pb_blue_scarab_75x75)
        Me.Controls.Add(Me.pb_reset_game_gotfocus)
        Me.Controls.Add(Me.pb_reset_game_inactive)
        Me.Controls.Add(Me.pb_reset_game_active)
        Me.Controls.Add(Me.pb_new_game_gotfocus)
        Me.Controls.Add(Me.pb_new_game_active)
        Me.Controls.Add(Me.pb_cast_gotfocus)
        Me.Controls.Add(Me.pb_cast_inactive)
        Me.Controls.Add(Me.pb_cast_active)
        Me.Controls.Add(Me.pb_grey_scarab)
        Me.Controls.Add(Me.pb_blue_scarab_down)
        Me.Controls.Add(Me.pb_yellow_scarab_down)
        Me.Controls.Add(Me.pb_green_scarab_down)
        Me.Controls.Add(Me.pb_lilac_scarab_down)
        Me.Controls.Add(Me.pb_lilac_lion_down)
        Me.Controls.Add(Me.pb_green_lion_down)
        Me.Controls.Add(Me.pb_yellow_lion_down)
        Me.Controls.Add(Me.pb_blue_lion_down)
        Me.Controls.Add(Me.pb_blue_scarab_up)
        Me.Controls.Add(Me.pb_yellow_scarab_up)
        Me.Controls.Add(Me.pb_green_scarab_up)
        Me.Controls.Add(Me.pb_lilac_scarab_up)
        Me.Controls.Add(Me.pb_lilac_lion_up)
        Me.Controls.Add(Me.pb_green_lion_up)
        Me.Controls.Add(Me.pb_yellow_lion_up)
        Me.Controls.Add(Me.pb_blue_lion_up)
        Me.Name = "Graphics"
        Me.Text = "Graphics"
        CType(Me.pb_blue_scarab_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_scarab_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_scarab_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_scarab_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_lion_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_lion_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_lion_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_lion_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_scarab_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_scarab_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_scarab_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_scarab_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_lion_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_lion_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_lion_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_lion_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_grey_scarab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_reset_game_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_reset_game_inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_reset_game_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_scarab_75x75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_scarab_75x75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_scarab_75x75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_scarab_75x75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_grey_scarab_75x75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vijf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Twee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Een, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_help, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_help_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blue_arrow_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yellow_arrow_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.yellow_arrow_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lilac_arrow_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lilac_arrow_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_arrow_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_arrow_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blue_arrow_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_blue_down_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_green_up_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_green_down_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_lilac_up_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_lilac_down_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_yellow_up_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_yellow_down_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_blue_up_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_biter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_biter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_biter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_biter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pb_blue_scarab_up As PictureBox
    Friend WithEvents pb_yellow_scarab_up As PictureBox
    Friend WithEvents pb_green_scarab_up As PictureBox
    Friend WithEvents pb_lilac_scarab_up As PictureBox
    Friend WithEvents pb_lilac_lion_up As PictureBox
    Friend WithEvents pb_green_lion_up As PictureBox
    Friend WithEvents pb_yellow_lion_up As PictureBox
    Friend WithEvents pb_blue_lion_up As PictureBox
    Friend WithEvents pb_blue_scarab_down As PictureBox
    Friend WithEvents pb_yellow_scarab_down As PictureBox
    Friend WithEvents pb_green_scarab_down As PictureBox
    Friend WithEvents pb_lilac_scarab_down As PictureBox
    Friend WithEvents pb_lilac_lion_down As PictureBox
    Friend WithEvents pb_green_lion_down As PictureBox
    Friend WithEvents pb_yellow_lion_down As PictureBox
    Friend WithEvents pb_blue_lion_down As PictureBox
    Friend WithEvents pb_grey_scarab As PictureBox
    Friend WithEvents pb_cast_active As PictureBox
    Friend WithEvents pb_cast_inactive As PictureBox
    Friend WithEvents pb_cast_gotfocus As PictureBox
    Friend WithEvents pb_reset_game_gotfocus As PictureBox
    Friend WithEvents pb_reset_game_inactive As PictureBox
    Friend WithEvents pb_reset_game_active As PictureBox
    Friend WithEvents pb_new_game_gotfocus As PictureBox
    Friend WithEvents pb_new_game_active As PictureBox
    Friend WithEvents pb_blue_scarab_75x75 As PictureBox
    Friend WithEvents pb_yellow_scarab_75x75 As PictureBox
    Friend WithEvents pb_lilac_scarab_75x75 As PictureBox
    Friend WithEvents pb_green_scarab_75x75 As PictureBox
    Friend WithEvents pb_grey_scarab_75x75 As PictureBox
    Friend WithEvents Die As PictureBox
    Friend WithEvents Zes As PictureBox
    Friend WithEvents Vijf As PictureBox
    Friend WithEvents Vier As PictureBox
    Friend WithEvents Drie As PictureBox
    Friend WithEvents Twee As PictureBox
    Friend WithEvents Een As PictureBox
    Friend WithEvents pb_help As PictureBox
    Friend WithEvents pb_help_gotfocus As PictureBox
    Friend WithEvents Blank As PictureBox
    Friend WithEvents blue_arrow_up As PictureBox
    Friend WithEvents yellow_arrow_down As PictureBox
    Friend WithEvents yellow_arrow_up As PictureBox
    Friend WithEvents lilac_arrow_down As PictureBox
    Friend WithEvents lilac_arrow_up As PictureBox
    Friend WithEvents green_arrow_down As PictureBox
    Friend WithEvents green_arrow_up As PictureBox
    Friend WithEvents blue_arrow_down As PictureBox
    Friend WithEvents arrow_blue_down_45 As PictureBox
    Friend WithEvents arrow_green_up_45 As PictureBox
    Friend WithEvents arrow_green_down_45 As PictureBox
    Friend WithEvents arrow_lilac_up_45 As PictureBox
    Friend WithEvents arrow_lilac_down_45 As PictureBox
    Friend WithEvents arrow_yellow_up_45 As PictureBox
    Friend WithEvents arrow_yellow_down_45 As PictureBox
    Friend WithEvents arrow_blue_up_45 As PictureBox
    Friend WithEvents pb_blue_biter As PictureBox
    Friend WithEvents pb_yellow_biter As PictureBox
    Friend WithEvents pb_lilac_biter As PictureBox
    Friend WithEvents pb_green_biter As PictureBox
End Class
