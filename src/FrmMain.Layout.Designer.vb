Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.lbl_status = New System.Windows.Forms.StatusStrip()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_save_current_game = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_load_game = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_remove_saved_game = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMehenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MehenRulesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfessorIrvingFinkelsMehenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.c5 = New System.Windows.Forms.PictureBox()
        Me.c0 = New System.Windows.Forms.PictureBox()
        Me.c4 = New System.Windows.Forms.PictureBox()
        Me.c3 = New System.Windows.Forms.PictureBox()
        Me.c1 = New System.Windows.Forms.PictureBox()
        Me.c2 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_marble_6 = New System.Windows.Forms.PictureBox()
        Me.pb_green_marble_6 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_marble_6 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_marble_6 = New System.Windows.Forms.PictureBox()
        Me.pb_green_marble_3 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_marble_1 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_marble_1 = New System.Windows.Forms.PictureBox()
        Me.pb_green_marble_1 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_marble_1 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_marble_2 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_marble_2 = New System.Windows.Forms.PictureBox()
        Me.pb_green_marble_2 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_marble_2 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_marble_5 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_marble_3 = New System.Windows.Forms.PictureBox()
        Me.pb_green_marble_5 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_marble_5 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_marble_3 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_marble_3 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_marble_5 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_marble_4 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_marble_4 = New System.Windows.Forms.PictureBox()
        Me.pb_green_marble_4 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_marble_4 = New System.Windows.Forms.PictureBox()
        Me.txt_info = New System.Windows.Forms.TextBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.yellow_hitcount = New System.Windows.Forms.Label()
        Me.yellow_ones = New System.Windows.Forms.Label()
        Me.green_hitcount = New System.Windows.Forms.Label()
        Me.green_ones = New System.Windows.Forms.Label()
        Me.lilac_hitcount = New System.Windows.Forms.Label()
        Me.lilac_ones = New System.Windows.Forms.Label()
        Me.blue_hitcount = New System.Windows.Forms.Label()
        Me.blue_ones = New System.Windows.Forms.Label()
        Me.c17 = New System.Windows.Forms.PictureBox()
        Me.c16 = New System.Windows.Forms.PictureBox()
        Me.c15 = New System.Windows.Forms.PictureBox()
        Me.c14 = New System.Windows.Forms.PictureBox()
        Me.c13 = New System.Windows.Forms.PictureBox()
        Me.c12 = New System.Windows.Forms.PictureBox()
        Me.c11 = New System.Windows.Forms.PictureBox()
        Me.c10 = New System.Windows.Forms.PictureBox()
        Me.c9 = New System.Windows.Forms.PictureBox()
        Me.c8 = New System.Windows.Forms.PictureBox()
        Me.c7 = New System.Windows.Forms.PictureBox()
        Me.c6 = New System.Windows.Forms.PictureBox()
        Me.c29 = New System.Windows.Forms.PictureBox()
        Me.c28 = New System.Windows.Forms.PictureBox()
        Me.c27 = New System.Windows.Forms.PictureBox()
        Me.c26 = New System.Windows.Forms.PictureBox()
        Me.c25 = New System.Windows.Forms.PictureBox()
        Me.c24 = New System.Windows.Forms.PictureBox()
        Me.c23 = New System.Windows.Forms.PictureBox()
        Me.c22 = New System.Windows.Forms.PictureBox()
        Me.c21 = New System.Windows.Forms.PictureBox()
        Me.c20 = New System.Windows.Forms.PictureBox()
        Me.c19 = New System.Windows.Forms.PictureBox()
        Me.c18 = New System.Windows.Forms.PictureBox()
        Me.c39 = New System.Windows.Forms.PictureBox()
        Me.c38 = New System.Windows.Forms.PictureBox()
        Me.c37 = New System.Windows.Forms.PictureBox()
        Me.c36 = New System.Windows.Forms.PictureBox()
        Me.c35 = New System.Windows.Forms.PictureBox()
        Me.c34 = New System.Windows.Forms.PictureBox()
        Me.c33 = New System.Windows.Forms.PictureBox()
        Me.c32 = New System.Windows.Forms.PictureBox()
        Me.c31 = New System.Windows.Forms.PictureBox()
        Me.c30 = New System.Windows.Forms.PictureBox()
        Me.c49 = New System.Windows.Forms.PictureBox()
        Me.c48 = New System.Windows.Forms.PictureBox()
        Me.c47 = New System.Windows.Forms.PictureBox()
        Me.c46 = New System.Windows.Forms.PictureBox()
        Me.c45 = New System.Windows.Forms.PictureBox()
        Me.c44 = New System.Windows.Forms.PictureBox()
        Me.c43 = New System.Windows.Forms.PictureBox()
        Me.c42 = New System.Windows.Forms.PictureBox()
        Me.c41 = New System.Windows.Forms.PictureBox()
        Me.c40 = New System.Windows.Forms.PictureBox()
        Me.c52 = New System.Windows.Forms.PictureBox()
        Me.c50 = New System.Windows.Forms.PictureBox()
        Me.c51 = New System.Windows.Forms.PictureBox()
        Me.c53 = New System.Windows.Forms.PictureBox()
        Me.c54 = New System.Windows.Forms.PictureBox()
        Me.c55 = New System.Windows.Forms.PictureBox()
        Me.c56 = New System.Windows.Forms.PictureBox()
        Me.c57 = New System.Windows.Forms.PictureBox()
        Me.lst_log = New System.Windows.Forms.ListBox()
        Me.lbl_koptekst = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.pb_scarab = New System.Windows.Forms.PictureBox()
        Me.Die = New System.Windows.Forms.PictureBox()
        Me.pb_cast = New System.Windows.Forms.PictureBox()
        Me.pb_crown = New System.Windows.Forms.PictureBox()
        Me.pb_reset_game = New System.Windows.Forms.PictureBox()
        Me.pb_new_game = New System.Windows.Forms.PictureBox()
        Me.pb_green_village_4 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_village_1 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_village_1 = New System.Windows.Forms.PictureBox()
        Me.pb_green_village_1 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_village_1 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_village_2 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_village_2 = New System.Windows.Forms.PictureBox()
        Me.pb_green_village_2 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_village_2 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_village_7 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_village_3 = New System.Windows.Forms.PictureBox()
        Me.pb_green_village_7 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_village_7 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_village_3 = New System.Windows.Forms.PictureBox()
        Me.pb_green_village_3 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_village_7 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_village_3 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_village_6 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_village_4 = New System.Windows.Forms.PictureBox()
        Me.pb_green_village_6 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_village_6 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_village_4 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_village_4 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_village_6 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_village_5 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_village_5 = New System.Windows.Forms.PictureBox()
        Me.pb_green_village_5 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_village_5 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_well_7 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_well_1 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_well_1 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_well_7 = New System.Windows.Forms.PictureBox()
        Me.pb_green_well_7 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_well_7 = New System.Windows.Forms.PictureBox()
        Me.pb_green_well_1 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_well_1 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_well_2 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_well_2 = New System.Windows.Forms.PictureBox()
        Me.pb_green_well_2 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_well_2 = New System.Windows.Forms.PictureBox()
        Me.pb_green_well_4 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_well_3 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_well_3 = New System.Windows.Forms.PictureBox()
        Me.pb_green_well_3 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_well_3 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_well_4 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_well_4 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_well_4 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_well_5 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_well_5 = New System.Windows.Forms.PictureBox()
        Me.pb_green_well_5 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_well_5 = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_well_6 = New System.Windows.Forms.PictureBox()
        Me.pb_green_well_6 = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_well_6 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_well_6 = New System.Windows.Forms.PictureBox()
        Me.pb_blue_scarab_on_tomb = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_scarab_on_tomb = New System.Windows.Forms.PictureBox()
        Me.pb_green_scarab_on_tomb = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_scarab_on_tomb = New System.Windows.Forms.PictureBox()
        Me.pb_yellow_scarab = New System.Windows.Forms.PictureBox()
        Me.pb_green_scarab = New System.Windows.Forms.PictureBox()
        Me.pb_lilac_scarab = New System.Windows.Forms.PictureBox()
        Me.pb_blue_scarab = New System.Windows.Forms.PictureBox()
        Me.pb_help_cast = New System.Windows.Forms.PictureBox()
        Me.focus_kader = New System.Windows.Forms.PictureBox()
        Me.pb_temp = New System.Windows.Forms.PictureBox()
        Me.Parkeer = New System.Windows.Forms.PictureBox()
        Me.arrow = New System.Windows.Forms.PictureBox()
        Me.arrow_blue_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_lilac_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_green_45 = New System.Windows.Forms.PictureBox()
        Me.arrow_yellow_45 = New System.Windows.Forms.PictureBox()
        Me.pb_bullet = New System.Windows.Forms.PictureBox()
        Me.pb_biter = New System.Windows.Forms.PictureBox()
        Me.lbl_status.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.c5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_marble_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_marble_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_marble_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_marble_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_marble_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_marble_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_marble_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_marble_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_marble_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_marble_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_marble_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_marble_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_marble_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_marble_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_marble_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_marble_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_marble_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_marble_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_marble_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_marble_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_marble_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_marble_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_marble_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_marble_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_scarab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_crown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_reset_game, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_village_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_village_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_village_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_village_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_village_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_village_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_village_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_village_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_village_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_village_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_village_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_village_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_village_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_village_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_village_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_village_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_village_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_village_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_village_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_village_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_village_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_village_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_village_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_village_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_village_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_village_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_village_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_village_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_well_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_well_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_well_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_well_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_well_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_well_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_well_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_well_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_well_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_well_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_well_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_well_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_well_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_well_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_well_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_well_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_well_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_well_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_well_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_well_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_well_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_well_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_well_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_well_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_well_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_well_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_well_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_well_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_scarab_on_tomb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_scarab_on_tomb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_scarab_on_tomb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_scarab_on_tomb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_yellow_scarab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green_scarab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_lilac_scarab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blue_scarab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_help_cast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Parkeer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_blue_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_lilac_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_green_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrow_yellow_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_bullet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_biter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_status
        '
        Me.lbl_status.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status})
        Me.lbl_status.Location = New System.Drawing.Point(0, 879)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(1454, 22)
        Me.lbl_status.TabIndex = 84
        Me.lbl_status.Text = "StatusStrip1"
        '
        'status
        '
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(0, 17)
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1454, 24)
        Me.MenuStrip.TabIndex = 85
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.ToolStripMenuItem1, Me.Mnu_save_current_game, Me.mnu_load_game, Me.mnu_remove_saved_game, Me.ToolStripSeparator1, Me.ExitGameToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.NewGameToolStripMenuItem.Text = "New Game ..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(194, 6)
        '
        'Mnu_save_current_game
        '
        Me.Mnu_save_current_game.Name = "Mnu_save_current_game"
        Me.Mnu_save_current_game.Size = New System.Drawing.Size(197, 22)
        Me.Mnu_save_current_game.Text = "Save Current_Game ..."
        '
        'mnu_load_game
        '
        Me.mnu_load_game.Name = "mnu_load_game"
        Me.mnu_load_game.Size = New System.Drawing.Size(197, 22)
        Me.mnu_load_game.Text = "Load Previous Game ..."
        '
        'mnu_remove_saved_game
        '
        Me.mnu_remove_saved_game.Name = "mnu_remove_saved_game"
        Me.mnu_remove_saved_game.Size = New System.Drawing.Size(197, 22)
        Me.mnu_remove_saved_game.Text = "Remove Saved Game ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(194, 6)
        '
        'ExitGameToolStripMenuItem
        '
        Me.ExitGameToolStripMenuItem.Name = "ExitGameToolStripMenuItem"
        Me.ExitGameToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ExitGameToolStripMenuItem.Text = "Exit Game"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutMehenToolStripMenuItem, Me.MehenRulesToolStripMenuItem, Me.ProfessorIrvingFinkelsMehenToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutMehenToolStripMenuItem
        '
        Me.AboutMehenToolStripMenuItem.Name = "AboutMehenToolStripMenuItem"
        Me.AboutMehenToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.AboutMehenToolStripMenuItem.Text = "About Mehen..."
        '
        'MehenRulesToolStripMenuItem
        '
        Me.MehenRulesToolStripMenuItem.Name = "MehenRulesToolStripMenuItem"
        Me.MehenRulesToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.MehenRulesToolStripMenuItem.Text = "Mehen Rules and Artwork..."
        '
        'ProfessorIrvingFinkelsMehenToolStripMenuItem
        '
        Me.ProfessorIrvingFinkelsMehenToolStripMenuItem.Name = "ProfessorIrvingFinkelsMehenToolStripMenuItem"
        Me.ProfessorIrvingFinkelsMehenToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.ProfessorIrvingFinkelsMehenToolStripMenuItem.Text = "Professor Irving Finkels Mehen ..."
        '
        'c5
        '
        Me.c5.BackColor = System.Drawing.Color.Transparent
        Me.c5.Location = New System.Drawing.Point(303, 549)
        Me.c5.Name = "c5"
        Me.c5.Size = New System.Drawing.Size(45, 45)
        Me.c5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c5.TabIndex = 86
        Me.c5.TabStop = False
        '
        'c0
        '
        Me.c0.BackColor = System.Drawing.Color.Transparent
        Me.c0.Location = New System.Drawing.Point(669, 58)
        Me.c0.Name = "c0"
        Me.c0.Size = New System.Drawing.Size(45, 45)
        Me.c0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c0.TabIndex = 87
        Me.c0.TabStop = False
        '
        'c4
        '
        Me.c4.BackColor = System.Drawing.Color.Transparent
        Me.c4.Location = New System.Drawing.Point(279, 401)
        Me.c4.Name = "c4"
        Me.c4.Size = New System.Drawing.Size(45, 45)
        Me.c4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c4.TabIndex = 89
        Me.c4.TabStop = False
        '
        'c3
        '
        Me.c3.BackColor = System.Drawing.Color.Transparent
        Me.c3.Location = New System.Drawing.Point(320, 260)
        Me.c3.Name = "c3"
        Me.c3.Size = New System.Drawing.Size(45, 45)
        Me.c3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c3.TabIndex = 90
        Me.c3.TabStop = False
        '
        'c1
        '
        Me.c1.BackColor = System.Drawing.Color.Transparent
        Me.c1.Location = New System.Drawing.Point(560, 67)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(45, 45)
        Me.c1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c1.TabIndex = 91
        Me.c1.TabStop = False
        '
        'c2
        '
        Me.c2.BackColor = System.Drawing.Color.Transparent
        Me.c2.Location = New System.Drawing.Point(422, 131)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(45, 45)
        Me.c2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c2.TabIndex = 92
        Me.c2.TabStop = False
        '
        'pb_lilac_marble_6
        '
        Me.pb_lilac_marble_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_marble_6.Location = New System.Drawing.Point(82, 783)
        Me.pb_lilac_marble_6.Name = "pb_lilac_marble_6"
        Me.pb_lilac_marble_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_marble_6.TabIndex = 160
        Me.pb_lilac_marble_6.TabStop = False
        '
        'pb_green_marble_6
        '
        Me.pb_green_marble_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_marble_6.Location = New System.Drawing.Point(133, 783)
        Me.pb_green_marble_6.Name = "pb_green_marble_6"
        Me.pb_green_marble_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_marble_6.TabIndex = 159
        Me.pb_green_marble_6.TabStop = False
        '
        'pb_yellow_marble_6
        '
        Me.pb_yellow_marble_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_marble_6.Location = New System.Drawing.Point(184, 783)
        Me.pb_yellow_marble_6.Name = "pb_yellow_marble_6"
        Me.pb_yellow_marble_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_marble_6.TabIndex = 158
        Me.pb_yellow_marble_6.TabStop = False
        '
        'pb_blue_marble_6
        '
        Me.pb_blue_marble_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_marble_6.Location = New System.Drawing.Point(31, 783)
        Me.pb_blue_marble_6.Name = "pb_blue_marble_6"
        Me.pb_blue_marble_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_marble_6.TabIndex = 157
        Me.pb_blue_marble_6.TabStop = False
        '
        'pb_green_marble_3
        '
        Me.pb_green_marble_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_marble_3.Location = New System.Drawing.Point(133, 634)
        Me.pb_green_marble_3.Name = "pb_green_marble_3"
        Me.pb_green_marble_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_marble_3.TabIndex = 142
        Me.pb_green_marble_3.TabStop = False
        '
        'pb_blue_marble_1
        '
        Me.pb_blue_marble_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_marble_1.Location = New System.Drawing.Point(31, 532)
        Me.pb_blue_marble_1.Name = "pb_blue_marble_1"
        Me.pb_blue_marble_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_marble_1.TabIndex = 132
        Me.pb_blue_marble_1.TabStop = False
        '
        'pb_yellow_marble_1
        '
        Me.pb_yellow_marble_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_marble_1.Location = New System.Drawing.Point(184, 532)
        Me.pb_yellow_marble_1.Name = "pb_yellow_marble_1"
        Me.pb_yellow_marble_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_marble_1.TabIndex = 133
        Me.pb_yellow_marble_1.TabStop = False
        '
        'pb_green_marble_1
        '
        Me.pb_green_marble_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_marble_1.Location = New System.Drawing.Point(133, 532)
        Me.pb_green_marble_1.Name = "pb_green_marble_1"
        Me.pb_green_marble_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_marble_1.TabIndex = 134
        Me.pb_green_marble_1.TabStop = False
        '
        'pb_lilac_marble_1
        '
        Me.pb_lilac_marble_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_marble_1.Location = New System.Drawing.Point(82, 532)
        Me.pb_lilac_marble_1.Name = "pb_lilac_marble_1"
        Me.pb_lilac_marble_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_marble_1.TabIndex = 135
        Me.pb_lilac_marble_1.TabStop = False
        '
        'pb_blue_marble_2
        '
        Me.pb_blue_marble_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_marble_2.Location = New System.Drawing.Point(31, 583)
        Me.pb_blue_marble_2.Name = "pb_blue_marble_2"
        Me.pb_blue_marble_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_marble_2.TabIndex = 136
        Me.pb_blue_marble_2.TabStop = False
        '
        'pb_yellow_marble_2
        '
        Me.pb_yellow_marble_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_marble_2.Location = New System.Drawing.Point(184, 583)
        Me.pb_yellow_marble_2.Name = "pb_yellow_marble_2"
        Me.pb_yellow_marble_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_marble_2.TabIndex = 137
        Me.pb_yellow_marble_2.TabStop = False
        '
        'pb_green_marble_2
        '
        Me.pb_green_marble_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_marble_2.Location = New System.Drawing.Point(133, 583)
        Me.pb_green_marble_2.Name = "pb_green_marble_2"
        Me.pb_green_marble_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_marble_2.TabIndex = 138
        Me.pb_green_marble_2.TabStop = False
        '
        'pb_lilac_marble_2
        '
        Me.pb_lilac_marble_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_marble_2.Location = New System.Drawing.Point(82, 583)
        Me.pb_lilac_marble_2.Name = "pb_lilac_marble_2"
        Me.pb_lilac_marble_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_marble_2.TabIndex = 139
        Me.pb_lilac_marble_2.TabStop = False
        '
        'pb_lilac_marble_5
        '
        Me.pb_lilac_marble_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_marble_5.Location = New System.Drawing.Point(82, 736)
        Me.pb_lilac_marble_5.Name = "pb_lilac_marble_5"
        Me.pb_lilac_marble_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_marble_5.TabIndex = 151
        Me.pb_lilac_marble_5.TabStop = False
        '
        'pb_blue_marble_3
        '
        Me.pb_blue_marble_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_marble_3.Location = New System.Drawing.Point(31, 634)
        Me.pb_blue_marble_3.Name = "pb_blue_marble_3"
        Me.pb_blue_marble_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_marble_3.TabIndex = 140
        Me.pb_blue_marble_3.TabStop = False
        '
        'pb_green_marble_5
        '
        Me.pb_green_marble_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_marble_5.Location = New System.Drawing.Point(133, 736)
        Me.pb_green_marble_5.Name = "pb_green_marble_5"
        Me.pb_green_marble_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_marble_5.TabIndex = 150
        Me.pb_green_marble_5.TabStop = False
        '
        'pb_yellow_marble_5
        '
        Me.pb_yellow_marble_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_marble_5.Location = New System.Drawing.Point(184, 736)
        Me.pb_yellow_marble_5.Name = "pb_yellow_marble_5"
        Me.pb_yellow_marble_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_marble_5.TabIndex = 149
        Me.pb_yellow_marble_5.TabStop = False
        '
        'pb_yellow_marble_3
        '
        Me.pb_yellow_marble_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_marble_3.Location = New System.Drawing.Point(184, 634)
        Me.pb_yellow_marble_3.Name = "pb_yellow_marble_3"
        Me.pb_yellow_marble_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_marble_3.TabIndex = 141
        Me.pb_yellow_marble_3.TabStop = False
        '
        'pb_lilac_marble_3
        '
        Me.pb_lilac_marble_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_marble_3.Location = New System.Drawing.Point(82, 634)
        Me.pb_lilac_marble_3.Name = "pb_lilac_marble_3"
        Me.pb_lilac_marble_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_marble_3.TabIndex = 143
        Me.pb_lilac_marble_3.TabStop = False
        '
        'pb_blue_marble_5
        '
        Me.pb_blue_marble_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_marble_5.Location = New System.Drawing.Point(31, 736)
        Me.pb_blue_marble_5.Name = "pb_blue_marble_5"
        Me.pb_blue_marble_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_marble_5.TabIndex = 148
        Me.pb_blue_marble_5.TabStop = False
        '
        'pb_blue_marble_4
        '
        Me.pb_blue_marble_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_marble_4.Location = New System.Drawing.Point(31, 685)
        Me.pb_blue_marble_4.Name = "pb_blue_marble_4"
        Me.pb_blue_marble_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_marble_4.TabIndex = 144
        Me.pb_blue_marble_4.TabStop = False
        '
        'pb_lilac_marble_4
        '
        Me.pb_lilac_marble_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_marble_4.Location = New System.Drawing.Point(82, 685)
        Me.pb_lilac_marble_4.Name = "pb_lilac_marble_4"
        Me.pb_lilac_marble_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_marble_4.TabIndex = 147
        Me.pb_lilac_marble_4.TabStop = False
        '
        'pb_green_marble_4
        '
        Me.pb_green_marble_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_marble_4.Location = New System.Drawing.Point(133, 685)
        Me.pb_green_marble_4.Name = "pb_green_marble_4"
        Me.pb_green_marble_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_marble_4.TabIndex = 146
        Me.pb_green_marble_4.TabStop = False
        '
        'pb_yellow_marble_4
        '
        Me.pb_yellow_marble_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_marble_4.Location = New System.Drawing.Point(184, 685)
        Me.pb_yellow_marble_4.Name = "pb_yellow_marble_4"
        Me.pb_yellow_marble_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_marble_4.TabIndex = 145
        Me.pb_yellow_marble_4.TabStop = False
        '
        'txt_info
        '
        Me.txt_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.txt_info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_info.Location = New System.Drawing.Point(1155, 708)
        Me.txt_info.Multiline = True
        Me.txt_info.Name = "txt_info"
        Me.txt_info.ReadOnly = True
        Me.txt_info.Size = New System.Drawing.Size(279, 86)
        Me.txt_info.TabIndex = 128
        Me.txt_info.Text = "Game idle"
        '
        'btn_clear
        '
        Me.btn_clear.Location = New System.Drawing.Point(1420, 499)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(24, 9)
        Me.btn_clear.TabIndex = 412
        Me.ToolTip.SetToolTip(Me.btn_clear, "Clear Game Info")
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'yellow_hitcount
        '
        Me.yellow_hitcount.AutoSize = True
        Me.yellow_hitcount.BackColor = System.Drawing.Color.Black
        Me.yellow_hitcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yellow_hitcount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.yellow_hitcount.Location = New System.Drawing.Point(1294, 456)
        Me.yellow_hitcount.Name = "yellow_hitcount"
        Me.yellow_hitcount.Size = New System.Drawing.Size(35, 13)
        Me.yellow_hitcount.TabIndex = 547
        Me.yellow_hitcount.Text = "0000"
        Me.ToolTip.SetToolTip(Me.yellow_hitcount, "Score Player 1")
        '
        'yellow_ones
        '
        Me.yellow_ones.AutoSize = True
        Me.yellow_ones.BackColor = System.Drawing.Color.Black
        Me.yellow_ones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yellow_ones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.yellow_ones.Location = New System.Drawing.Point(1186, 456)
        Me.yellow_ones.Name = "yellow_ones"
        Me.yellow_ones.Size = New System.Drawing.Size(35, 13)
        Me.yellow_ones.TabIndex = 546
        Me.yellow_ones.Text = "0000"
        Me.ToolTip.SetToolTip(Me.yellow_ones, "Saved up ones are needed to leave the Well or use to deminish Die score in order" &
        " to reach centre")
        '
        'green_hitcount
        '
        Me.green_hitcount.AutoSize = True
        Me.green_hitcount.BackColor = System.Drawing.Color.Black
        Me.green_hitcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.green_hitcount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.green_hitcount.Location = New System.Drawing.Point(1294, 407)
        Me.green_hitcount.Name = "green_hitcount"
        Me.green_hitcount.Size = New System.Drawing.Size(35, 13)
        Me.green_hitcount.TabIndex = 545
        Me.green_hitcount.Text = "0000"
        Me.ToolTip.SetToolTip(Me.green_hitcount, "Score Player 1")
        '
        'green_ones
        '
        Me.green_ones.AutoSize = True
        Me.green_ones.BackColor = System.Drawing.Color.Black
        Me.green_ones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.green_ones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.green_ones.Location = New System.Drawing.Point(1186, 407)
        Me.green_ones.Name = "green_ones"
        Me.green_ones.Size = New System.Drawing.Size(35, 13)
        Me.green_ones.TabIndex = 544
        Me.green_ones.Text = "0000"
        Me.ToolTip.SetToolTip(Me.green_ones, "Saved up ones are needed to leave the Well or use to deminish Die score in order" &
        " to reach centre")
        '
        'lilac_hitcount
        '
        Me.lilac_hitcount.AutoSize = True
        Me.lilac_hitcount.BackColor = System.Drawing.Color.Black
        Me.lilac_hitcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lilac_hitcount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lilac_hitcount.Location = New System.Drawing.Point(1294, 358)
        Me.lilac_hitcount.Name = "lilac_hitcount"
        Me.lilac_hitcount.Size = New System.Drawing.Size(35, 13)
        Me.lilac_hitcount.TabIndex = 543
        Me.lilac_hitcount.Text = "0000"
        Me.ToolTip.SetToolTip(Me.lilac_hitcount, "Score Player 1")
        '
        'lilac_ones
        '
        Me.lilac_ones.AutoSize = True
        Me.lilac_ones.BackColor = System.Drawing.Color.Black
        Me.lilac_ones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lilac_ones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lilac_ones.Location = New System.Drawing.Point(1186, 358)
        Me.lilac_ones.Name = "lilac_ones"
        Me.lilac_ones.Size = New System.Drawing.Size(35, 13)
        Me.lilac_ones.TabIndex = 542
        Me.lilac_ones.Text = "0000"
        Me.ToolTip.SetToolTip(Me.lilac_ones, "Saved up ones are needed to leave the Well or use to deminish Die score in order" &
        " to reach centre")
        '
        'blue_hitcount
        '
        Me.blue_hitcount.AutoSize = True
        Me.blue_hitcount.BackColor = System.Drawing.Color.Black
        Me.blue_hitcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.blue_hitcount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.blue_hitcount.Location = New System.Drawing.Point(1294, 310)
        Me.blue_hitcount.Name = "blue_hitcount"
        Me.blue_hitcount.Size = New System.Drawing.Size(35, 13)
        Me.blue_hitcount.TabIndex = 541
        Me.blue_hitcount.Text = "0000"
        Me.ToolTip.SetToolTip(Me.blue_hitcount, "Score Player 1")
        '
        'blue_ones
        '
        Me.blue_ones.AutoSize = True
        Me.blue_ones.BackColor = System.Drawing.Color.Black
        Me.blue_ones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.blue_ones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.blue_ones.Location = New System.Drawing.Point(1186, 310)
        Me.blue_ones.Name = "blue_ones"
        Me.blue_ones.Size = New System.Drawing.Size(35, 13)
        Me.blue_ones.TabIndex = 540
        Me.blue_ones.Text = "0000"
        Me.ToolTip.SetToolTip(Me.blue_ones, "Saved up ones are needed to leave the Well or use to deminish Die score in order" &
        " to reach centre")
        '
        'c17
        '
        Me.c17.BackColor = System.Drawing.Color.Transparent
        Me.c17.Location = New System.Drawing.Point(469, 192)
        Me.c17.Name = "c17"
        Me.c17.Size = New System.Drawing.Size(45, 45)
        Me.c17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c17.TabIndex = 161
        Me.c17.TabStop = False
        '
        'c16
        '
        Me.c16.BackColor = System.Drawing.Color.Transparent
        Me.c16.Location = New System.Drawing.Point(583, 131)
        Me.c16.Name = "c16"
        Me.c16.Size = New System.Drawing.Size(45, 45)
        Me.c16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c16.TabIndex = 162
        Me.c16.TabStop = False
        '
        'c15
        '
        Me.c15.BackColor = System.Drawing.Color.Transparent
        Me.c15.Location = New System.Drawing.Point(707, 129)
        Me.c15.Name = "c15"
        Me.c15.Size = New System.Drawing.Size(45, 45)
        Me.c15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c15.TabIndex = 163
        Me.c15.TabStop = False
        '
        'c14
        '
        Me.c14.BackColor = System.Drawing.Color.Transparent
        Me.c14.Location = New System.Drawing.Point(833, 177)
        Me.c14.Name = "c14"
        Me.c14.Size = New System.Drawing.Size(45, 45)
        Me.c14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c14.TabIndex = 164
        Me.c14.TabStop = False
        '
        'c13
        '
        Me.c13.BackColor = System.Drawing.Color.Transparent
        Me.c13.Location = New System.Drawing.Point(928, 269)
        Me.c13.Name = "c13"
        Me.c13.Size = New System.Drawing.Size(45, 45)
        Me.c13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c13.TabIndex = 165
        Me.c13.TabStop = False
        '
        'c12
        '
        Me.c12.BackColor = System.Drawing.Color.Transparent
        Me.c12.Location = New System.Drawing.Point(974, 390)
        Me.c12.Name = "c12"
        Me.c12.Size = New System.Drawing.Size(45, 45)
        Me.c12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c12.TabIndex = 166
        Me.c12.TabStop = False
        '
        'c11
        '
        Me.c11.BackColor = System.Drawing.Color.Transparent
        Me.c11.Location = New System.Drawing.Point(971, 524)
        Me.c11.Name = "c11"
        Me.c11.Size = New System.Drawing.Size(45, 45)
        Me.c11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c11.TabIndex = 167
        Me.c11.TabStop = False
        '
        'c10
        '
        Me.c10.BackColor = System.Drawing.Color.Transparent
        Me.c10.Location = New System.Drawing.Point(909, 653)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(45, 45)
        Me.c10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c10.TabIndex = 168
        Me.c10.TabStop = False
        '
        'c9
        '
        Me.c9.BackColor = System.Drawing.Color.Transparent
        Me.c9.Location = New System.Drawing.Point(797, 744)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(45, 45)
        Me.c9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c9.TabIndex = 169
        Me.c9.TabStop = False
        '
        'c8
        '
        Me.c8.BackColor = System.Drawing.Color.Transparent
        Me.c8.Location = New System.Drawing.Point(657, 781)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(45, 45)
        Me.c8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c8.TabIndex = 170
        Me.c8.TabStop = False
        '
        'c7
        '
        Me.c7.BackColor = System.Drawing.Color.Transparent
        Me.c7.Location = New System.Drawing.Point(512, 761)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(45, 45)
        Me.c7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c7.TabIndex = 171
        Me.c7.TabStop = False
        '
        'c6
        '
        Me.c6.BackColor = System.Drawing.Color.Transparent
        Me.c6.Location = New System.Drawing.Point(391, 683)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(45, 45)
        Me.c6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c6.TabIndex = 172
        Me.c6.TabStop = False
        '
        'c29
        '
        Me.c29.BackColor = System.Drawing.Color.Transparent
        Me.c29.Location = New System.Drawing.Point(783, 237)
        Me.c29.Name = "c29"
        Me.c29.Size = New System.Drawing.Size(45, 45)
        Me.c29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c29.TabIndex = 173
        Me.c29.TabStop = False
        '
        'c28
        '
        Me.c28.BackColor = System.Drawing.Color.Transparent
        Me.c28.Location = New System.Drawing.Point(861, 308)
        Me.c28.Name = "c28"
        Me.c28.Size = New System.Drawing.Size(45, 45)
        Me.c28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c28.TabIndex = 174
        Me.c28.TabStop = False
        '
        'c27
        '
        Me.c27.BackColor = System.Drawing.Color.Transparent
        Me.c27.Location = New System.Drawing.Point(900, 402)
        Me.c27.Name = "c27"
        Me.c27.Size = New System.Drawing.Size(45, 45)
        Me.c27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.c27.TabIndex = 175
        Me.c27.TabStop = False
        '
        'c26
        '
        Me.c26.BackColor = System.Drawing.Color.Transparent
        Me.c26.Location = New System.Drawing.Point(896, 503)
        Me.c26.Name = "c26"
        Me.c26.Size = New System.Drawing.Size(45, 45)
        Me.c26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c26.TabIndex = 176
        Me.c26.TabStop = False
        '
        'c25
        '
        Me.c25.BackColor = System.Drawing.Color.Transparent
        Me.c25.Location = New System.Drawing.Point(851, 600)
        Me.c25.Name = "c25"
        Me.c25.Size = New System.Drawing.Size(45, 45)
        Me.c25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c25.TabIndex = 177
        Me.c25.TabStop = False
        '
        'c24
        '
        Me.c24.BackColor = System.Drawing.Color.Transparent
        Me.c24.Location = New System.Drawing.Point(763, 678)
        Me.c24.Name = "c24"
        Me.c24.Size = New System.Drawing.Size(45, 45)
        Me.c24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c24.TabIndex = 178
        Me.c24.TabStop = False
        '
        'c23
        '
        Me.c23.BackColor = System.Drawing.Color.Transparent
        Me.c23.Location = New System.Drawing.Point(657, 704)
        Me.c23.Name = "c23"
        Me.c23.Size = New System.Drawing.Size(45, 45)
        Me.c23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c23.TabIndex = 179
        Me.c23.TabStop = False
        '
        'c22
        '
        Me.c22.BackColor = System.Drawing.Color.Transparent
        Me.c22.Location = New System.Drawing.Point(538, 690)
        Me.c22.Name = "c22"
        Me.c22.Size = New System.Drawing.Size(45, 45)
        Me.c22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c22.TabIndex = 180
        Me.c22.TabStop = False
        '
        'c21
        '
        Me.c21.BackColor = System.Drawing.Color.Transparent
        Me.c21.Location = New System.Drawing.Point(443, 627)
        Me.c21.Name = "c21"
        Me.c21.Size = New System.Drawing.Size(45, 45)
        Me.c21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c21.TabIndex = 181
        Me.c21.TabStop = False
        '
        'c20
        '
        Me.c20.BackColor = System.Drawing.Color.Transparent
        Me.c20.Location = New System.Drawing.Point(378, 524)
        Me.c20.Name = "c20"
        Me.c20.Size = New System.Drawing.Size(45, 45)
        Me.c20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c20.TabIndex = 182
        Me.c20.TabStop = False
        '
        'c19
        '
        Me.c19.BackColor = System.Drawing.Color.Transparent
        Me.c19.Location = New System.Drawing.Point(359, 414)
        Me.c19.Name = "c19"
        Me.c19.Size = New System.Drawing.Size(45, 45)
        Me.c19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c19.TabIndex = 183
        Me.c19.TabStop = False
        '
        'c18
        '
        Me.c18.BackColor = System.Drawing.Color.Transparent
        Me.c18.Location = New System.Drawing.Point(389, 292)
        Me.c18.Name = "c18"
        Me.c18.Size = New System.Drawing.Size(45, 45)
        Me.c18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c18.TabIndex = 184
        Me.c18.TabStop = False
        '
        'c39
        '
        Me.c39.BackColor = System.Drawing.Color.Transparent
        Me.c39.Location = New System.Drawing.Point(728, 606)
        Me.c39.Name = "c39"
        Me.c39.Size = New System.Drawing.Size(45, 45)
        Me.c39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c39.TabIndex = 185
        Me.c39.TabStop = False
        '
        'c38
        '
        Me.c38.BackColor = System.Drawing.Color.Transparent
        Me.c38.Location = New System.Drawing.Point(657, 627)
        Me.c38.Name = "c38"
        Me.c38.Size = New System.Drawing.Size(45, 45)
        Me.c38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c38.TabIndex = 186
        Me.c38.TabStop = False
        '
        'c37
        '
        Me.c37.BackColor = System.Drawing.Color.Transparent
        Me.c37.Location = New System.Drawing.Point(574, 619)
        Me.c37.Name = "c37"
        Me.c37.Size = New System.Drawing.Size(45, 45)
        Me.c37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c37.TabIndex = 187
        Me.c37.TabStop = False
        '
        'c36
        '
        Me.c36.BackColor = System.Drawing.Color.Transparent
        Me.c36.Location = New System.Drawing.Point(496, 574)
        Me.c36.Name = "c36"
        Me.c36.Size = New System.Drawing.Size(45, 45)
        Me.c36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c36.TabIndex = 188
        Me.c36.TabStop = False
        '
        'c35
        '
        Me.c35.BackColor = System.Drawing.Color.Transparent
        Me.c35.Location = New System.Drawing.Point(451, 503)
        Me.c35.Name = "c35"
        Me.c35.Size = New System.Drawing.Size(45, 45)
        Me.c35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c35.TabIndex = 189
        Me.c35.TabStop = False
        '
        'c34
        '
        Me.c34.BackColor = System.Drawing.Color.Transparent
        Me.c34.Location = New System.Drawing.Point(436, 415)
        Me.c34.Name = "c34"
        Me.c34.Size = New System.Drawing.Size(45, 45)
        Me.c34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c34.TabIndex = 190
        Me.c34.TabStop = False
        '
        'c33
        '
        Me.c33.BackColor = System.Drawing.Color.Transparent
        Me.c33.Location = New System.Drawing.Point(456, 332)
        Me.c33.Name = "c33"
        Me.c33.Size = New System.Drawing.Size(45, 45)
        Me.c33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c33.TabIndex = 191
        Me.c33.TabStop = False
        '
        'c32
        '
        Me.c32.BackColor = System.Drawing.Color.Transparent
        Me.c32.Location = New System.Drawing.Point(509, 258)
        Me.c32.Name = "c32"
        Me.c32.Size = New System.Drawing.Size(45, 45)
        Me.c32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c32.TabIndex = 192
        Me.c32.TabStop = False
        '
        'c31
        '
        Me.c31.BackColor = System.Drawing.Color.Transparent
        Me.c31.Location = New System.Drawing.Point(600, 209)
        Me.c31.Name = "c31"
        Me.c31.Size = New System.Drawing.Size(45, 45)
        Me.c31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c31.TabIndex = 193
        Me.c31.TabStop = False
        '
        'c30
        '
        Me.c30.BackColor = System.Drawing.Color.Transparent
        Me.c30.Location = New System.Drawing.Point(692, 205)
        Me.c30.Name = "c30"
        Me.c30.Size = New System.Drawing.Size(45, 45)
        Me.c30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c30.TabIndex = 194
        Me.c30.TabStop = False
        '
        'c49
        '
        Me.c49.AccessibleDescription = ""
        Me.c49.BackColor = System.Drawing.Color.Transparent
        Me.c49.Location = New System.Drawing.Point(506, 422)
        Me.c49.Name = "c49"
        Me.c49.Size = New System.Drawing.Size(45, 45)
        Me.c49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c49.TabIndex = 195
        Me.c49.TabStop = False
        '
        'c48
        '
        Me.c48.BackColor = System.Drawing.Color.Transparent
        Me.c48.Location = New System.Drawing.Point(519, 365)
        Me.c48.Name = "c48"
        Me.c48.Size = New System.Drawing.Size(45, 45)
        Me.c48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c48.TabIndex = 196
        Me.c48.TabStop = False
        '
        'c47
        '
        Me.c47.BackColor = System.Drawing.Color.Transparent
        Me.c47.Location = New System.Drawing.Point(558, 314)
        Me.c47.Name = "c47"
        Me.c47.Size = New System.Drawing.Size(45, 45)
        Me.c47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c47.TabIndex = 197
        Me.c47.TabStop = False
        '
        'c46
        '
        Me.c46.BackColor = System.Drawing.Color.Transparent
        Me.c46.Location = New System.Drawing.Point(615, 283)
        Me.c46.Name = "c46"
        Me.c46.Size = New System.Drawing.Size(45, 45)
        Me.c46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c46.TabIndex = 198
        Me.c46.TabStop = False
        '
        'c45
        '
        Me.c45.BackColor = System.Drawing.Color.Transparent
        Me.c45.Location = New System.Drawing.Point(677, 278)
        Me.c45.Name = "c45"
        Me.c45.Size = New System.Drawing.Size(45, 45)
        Me.c45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c45.TabIndex = 199
        Me.c45.TabStop = False
        '
        'c44
        '
        Me.c44.BackColor = System.Drawing.Color.Transparent
        Me.c44.Location = New System.Drawing.Point(743, 296)
        Me.c44.Name = "c44"
        Me.c44.Size = New System.Drawing.Size(45, 45)
        Me.c44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c44.TabIndex = 200
        Me.c44.TabStop = False
        '
        'c43
        '
        Me.c43.BackColor = System.Drawing.Color.Transparent
        Me.c43.Location = New System.Drawing.Point(796, 347)
        Me.c43.Name = "c43"
        Me.c43.Size = New System.Drawing.Size(45, 45)
        Me.c43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c43.TabIndex = 201
        Me.c43.TabStop = False
        '
        'c42
        '
        Me.c42.BackColor = System.Drawing.Color.Transparent
        Me.c42.Location = New System.Drawing.Point(824, 413)
        Me.c42.Name = "c42"
        Me.c42.Size = New System.Drawing.Size(45, 45)
        Me.c42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c42.TabIndex = 202
        Me.c42.TabStop = False
        '
        'c41
        '
        Me.c41.BackColor = System.Drawing.Color.Transparent
        Me.c41.Location = New System.Drawing.Point(824, 483)
        Me.c41.Name = "c41"
        Me.c41.Size = New System.Drawing.Size(45, 45)
        Me.c41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c41.TabIndex = 203
        Me.c41.TabStop = False
        '
        'c40
        '
        Me.c40.BackColor = System.Drawing.Color.Transparent
        Me.c40.Location = New System.Drawing.Point(790, 555)
        Me.c40.Name = "c40"
        Me.c40.Size = New System.Drawing.Size(45, 45)
        Me.c40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c40.TabIndex = 204
        Me.c40.TabStop = False
        '
        'c52
        '
        Me.c52.AccessibleDescription = ""
        Me.c52.BackColor = System.Drawing.Color.Transparent
        Me.c52.Location = New System.Drawing.Point(600, 558)
        Me.c52.Name = "c52"
        Me.c52.Size = New System.Drawing.Size(45, 45)
        Me.c52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c52.TabIndex = 205
        Me.c52.TabStop = False
        '
        'c50
        '
        Me.c50.AccessibleDescription = ""
        Me.c50.BackColor = System.Drawing.Color.Transparent
        Me.c50.Location = New System.Drawing.Point(517, 479)
        Me.c50.Name = "c50"
        Me.c50.Size = New System.Drawing.Size(45, 45)
        Me.c50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c50.TabIndex = 206
        Me.c50.TabStop = False
        '
        'c51
        '
        Me.c51.AccessibleDescription = ""
        Me.c51.BackColor = System.Drawing.Color.Transparent
        Me.c51.Location = New System.Drawing.Point(553, 528)
        Me.c51.Name = "c51"
        Me.c51.Size = New System.Drawing.Size(45, 45)
        Me.c51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c51.TabIndex = 207
        Me.c51.TabStop = False
        '
        'c53
        '
        Me.c53.AccessibleDescription = ""
        Me.c53.BackColor = System.Drawing.Color.Transparent
        Me.c53.Location = New System.Drawing.Point(651, 562)
        Me.c53.Name = "c53"
        Me.c53.Size = New System.Drawing.Size(45, 45)
        Me.c53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c53.TabIndex = 208
        Me.c53.TabStop = False
        '
        'c54
        '
        Me.c54.AccessibleDescription = ""
        Me.c54.BackColor = System.Drawing.Color.Transparent
        Me.c54.Location = New System.Drawing.Point(702, 549)
        Me.c54.Name = "c54"
        Me.c54.Size = New System.Drawing.Size(45, 45)
        Me.c54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c54.TabIndex = 209
        Me.c54.TabStop = False
        '
        'c55
        '
        Me.c55.AccessibleDescription = ""
        Me.c55.BackColor = System.Drawing.Color.Transparent
        Me.c55.Location = New System.Drawing.Point(738, 511)
        Me.c55.Name = "c55"
        Me.c55.Size = New System.Drawing.Size(45, 45)
        Me.c55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c55.TabIndex = 210
        Me.c55.TabStop = False
        '
        'c56
        '
        Me.c56.AccessibleDescription = ""
        Me.c56.BackColor = System.Drawing.Color.Transparent
        Me.c56.Location = New System.Drawing.Point(759, 465)
        Me.c56.Name = "c56"
        Me.c56.Size = New System.Drawing.Size(45, 45)
        Me.c56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c56.TabIndex = 211
        Me.c56.TabStop = False
        '
        'c57
        '
        Me.c57.AccessibleDescription = ""
        Me.c57.BackColor = System.Drawing.Color.Transparent
        Me.c57.Location = New System.Drawing.Point(644, 377)
        Me.c57.Name = "c57"
        Me.c57.Size = New System.Drawing.Size(45, 45)
        Me.c57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.c57.TabIndex = 212
        Me.c57.TabStop = False
        '
        'lst_log
        '
        Me.lst_log.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.lst_log.FormattingEnabled = True
        Me.lst_log.Location = New System.Drawing.Point(1068, 510)
        Me.lst_log.Name = "lst_log"
        Me.lst_log.Size = New System.Drawing.Size(376, 186)
        Me.lst_log.TabIndex = 216
        '
        'lbl_koptekst
        '
        Me.lbl_koptekst.AutoSize = True
        Me.lbl_koptekst.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.lbl_koptekst.Location = New System.Drawing.Point(1069, 497)
        Me.lbl_koptekst.Name = "lbl_koptekst"
        Me.lbl_koptekst.Size = New System.Drawing.Size(153, 13)
        Me.lbl_koptekst.TabIndex = 217
        Me.lbl_koptekst.Text = "Game Info, most recent on top:"
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'pb_scarab
        '
        Me.pb_scarab.BackColor = System.Drawing.Color.Transparent
        Me.pb_scarab.Image = CType(resources.GetObject("pb_scarab.Image"), System.Drawing.Image)
        Me.pb_scarab.Location = New System.Drawing.Point(1074, 719)
        Me.pb_scarab.Name = "pb_scarab"
        Me.pb_scarab.Size = New System.Drawing.Size(75, 75)
        Me.pb_scarab.TabIndex = 126
        Me.pb_scarab.TabStop = False
        '
        'Die
        '
        Me.Die.BackColor = System.Drawing.Color.Transparent
        Me.Die.Image = CType(resources.GetObject("Die.Image"), System.Drawing.Image)
        Me.Die.Location = New System.Drawing.Point(1181, 808)
        Me.Die.Name = "Die"
        Me.Die.Size = New System.Drawing.Size(40, 40)
        Me.Die.TabIndex = 127
        Me.Die.TabStop = False
        '
        'pb_cast
        '
        Me.pb_cast.Image = CType(resources.GetObject("pb_cast.Image"), System.Drawing.Image)
        Me.pb_cast.Location = New System.Drawing.Point(1231, 812)
        Me.pb_cast.Name = "pb_cast"
        Me.pb_cast.Size = New System.Drawing.Size(125, 26)
        Me.pb_cast.TabIndex = 287
        Me.pb_cast.TabStop = False
        '
        'pb_crown
        '
        Me.pb_crown.BackColor = System.Drawing.Color.Transparent
        Me.pb_crown.Image = CType(resources.GetObject("pb_crown.Image"), System.Drawing.Image)
        Me.pb_crown.Location = New System.Drawing.Point(1083, 799)
        Me.pb_crown.Name = "pb_crown"
        Me.pb_crown.Size = New System.Drawing.Size(55, 32)
        Me.pb_crown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_crown.TabIndex = 286
        Me.pb_crown.TabStop = False
        Me.pb_crown.Visible = False
        '
        'pb_reset_game
        '
        Me.pb_reset_game.Image = CType(resources.GetObject("pb_reset_game.Image"), System.Drawing.Image)
        Me.pb_reset_game.Location = New System.Drawing.Point(909, 70)
        Me.pb_reset_game.Name = "pb_reset_game"
        Me.pb_reset_game.Size = New System.Drawing.Size(107, 26)
        Me.pb_reset_game.TabIndex = 445
        Me.pb_reset_game.TabStop = False
        '
        'pb_new_game
        '
        Me.pb_new_game.Image = CType(resources.GetObject("pb_new_game.Image"), System.Drawing.Image)
        Me.pb_new_game.Location = New System.Drawing.Point(909, 38)
        Me.pb_new_game.Name = "pb_new_game"
        Me.pb_new_game.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game.TabIndex = 442
        Me.pb_new_game.TabStop = False
        '
        'pb_green_village_4
        '
        Me.pb_green_village_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_village_4.Image = CType(resources.GetObject("pb_green_village_4.Image"), System.Drawing.Image)
        Me.pb_green_village_4.Location = New System.Drawing.Point(133, 215)
        Me.pb_green_village_4.Name = "pb_green_village_4"
        Me.pb_green_village_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_village_4.TabIndex = 493
        Me.pb_green_village_4.TabStop = False
        '
        'pb_blue_village_1
        '
        Me.pb_blue_village_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_village_1.Image = CType(resources.GetObject("pb_blue_village_1.Image"), System.Drawing.Image)
        Me.pb_blue_village_1.Location = New System.Drawing.Point(31, 62)
        Me.pb_blue_village_1.Name = "pb_blue_village_1"
        Me.pb_blue_village_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_village_1.TabIndex = 479
        Me.pb_blue_village_1.TabStop = False
        '
        'pb_yellow_village_1
        '
        Me.pb_yellow_village_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_village_1.Image = CType(resources.GetObject("pb_yellow_village_1.Image"), System.Drawing.Image)
        Me.pb_yellow_village_1.Location = New System.Drawing.Point(184, 62)
        Me.pb_yellow_village_1.Name = "pb_yellow_village_1"
        Me.pb_yellow_village_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_village_1.TabIndex = 480
        Me.pb_yellow_village_1.TabStop = False
        '
        'pb_green_village_1
        '
        Me.pb_green_village_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_village_1.Image = CType(resources.GetObject("pb_green_village_1.Image"), System.Drawing.Image)
        Me.pb_green_village_1.Location = New System.Drawing.Point(133, 62)
        Me.pb_green_village_1.Name = "pb_green_village_1"
        Me.pb_green_village_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_village_1.TabIndex = 481
        Me.pb_green_village_1.TabStop = False
        '
        'pb_lilac_village_1
        '
        Me.pb_lilac_village_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_village_1.Image = CType(resources.GetObject("pb_lilac_village_1.Image"), System.Drawing.Image)
        Me.pb_lilac_village_1.Location = New System.Drawing.Point(82, 62)
        Me.pb_lilac_village_1.Name = "pb_lilac_village_1"
        Me.pb_lilac_village_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_village_1.TabIndex = 482
        Me.pb_lilac_village_1.TabStop = False
        '
        'pb_blue_village_2
        '
        Me.pb_blue_village_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_village_2.Image = CType(resources.GetObject("pb_blue_village_2.Image"), System.Drawing.Image)
        Me.pb_blue_village_2.Location = New System.Drawing.Point(31, 113)
        Me.pb_blue_village_2.Name = "pb_blue_village_2"
        Me.pb_blue_village_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_village_2.TabIndex = 483
        Me.pb_blue_village_2.TabStop = False
        '
        'pb_yellow_village_2
        '
        Me.pb_yellow_village_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_village_2.Image = CType(resources.GetObject("pb_yellow_village_2.Image"), System.Drawing.Image)
        Me.pb_yellow_village_2.Location = New System.Drawing.Point(184, 113)
        Me.pb_yellow_village_2.Name = "pb_yellow_village_2"
        Me.pb_yellow_village_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_village_2.TabIndex = 484
        Me.pb_yellow_village_2.TabStop = False
        '
        'pb_green_village_2
        '
        Me.pb_green_village_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_village_2.Image = CType(resources.GetObject("pb_green_village_2.Image"), System.Drawing.Image)
        Me.pb_green_village_2.Location = New System.Drawing.Point(133, 113)
        Me.pb_green_village_2.Name = "pb_green_village_2"
        Me.pb_green_village_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_village_2.TabIndex = 485
        Me.pb_green_village_2.TabStop = False
        '
        'pb_lilac_village_2
        '
        Me.pb_lilac_village_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_village_2.Image = CType(resources.GetObject("pb_lilac_village_2.Image"), System.Drawing.Image)
        Me.pb_lilac_village_2.Location = New System.Drawing.Point(82, 113)
        Me.pb_lilac_village_2.Name = "pb_lilac_village_2"
        Me.pb_lilac_village_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_village_2.TabIndex = 486
        Me.pb_lilac_village_2.TabStop = False
        '
        'pb_lilac_village_7
        '
        Me.pb_lilac_village_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_village_7.Image = CType(resources.GetObject("pb_lilac_village_7.Image"), System.Drawing.Image)
        Me.pb_lilac_village_7.Location = New System.Drawing.Point(82, 372)
        Me.pb_lilac_village_7.Name = "pb_lilac_village_7"
        Me.pb_lilac_village_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_lilac_village_7.TabIndex = 506
        Me.pb_lilac_village_7.TabStop = False
        '
        'pb_blue_village_3
        '
        Me.pb_blue_village_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_village_3.Image = CType(resources.GetObject("pb_blue_village_3.Image"), System.Drawing.Image)
        Me.pb_blue_village_3.Location = New System.Drawing.Point(31, 164)
        Me.pb_blue_village_3.Name = "pb_blue_village_3"
        Me.pb_blue_village_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_village_3.TabIndex = 487
        Me.pb_blue_village_3.TabStop = False
        '
        'pb_green_village_7
        '
        Me.pb_green_village_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_village_7.Image = CType(resources.GetObject("pb_green_village_7.Image"), System.Drawing.Image)
        Me.pb_green_village_7.Location = New System.Drawing.Point(133, 372)
        Me.pb_green_village_7.Name = "pb_green_village_7"
        Me.pb_green_village_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_green_village_7.TabIndex = 505
        Me.pb_green_village_7.TabStop = False
        '
        'pb_yellow_village_7
        '
        Me.pb_yellow_village_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_village_7.Image = CType(resources.GetObject("pb_yellow_village_7.Image"), System.Drawing.Image)
        Me.pb_yellow_village_7.Location = New System.Drawing.Point(184, 372)
        Me.pb_yellow_village_7.Name = "pb_yellow_village_7"
        Me.pb_yellow_village_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_yellow_village_7.TabIndex = 504
        Me.pb_yellow_village_7.TabStop = False
        '
        'pb_yellow_village_3
        '
        Me.pb_yellow_village_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_village_3.Image = CType(resources.GetObject("pb_yellow_village_3.Image"), System.Drawing.Image)
        Me.pb_yellow_village_3.Location = New System.Drawing.Point(184, 164)
        Me.pb_yellow_village_3.Name = "pb_yellow_village_3"
        Me.pb_yellow_village_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_village_3.TabIndex = 488
        Me.pb_yellow_village_3.TabStop = False
        '
        'pb_green_village_3
        '
        Me.pb_green_village_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_village_3.Image = CType(resources.GetObject("pb_green_village_3.Image"), System.Drawing.Image)
        Me.pb_green_village_3.Location = New System.Drawing.Point(133, 164)
        Me.pb_green_village_3.Name = "pb_green_village_3"
        Me.pb_green_village_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_village_3.TabIndex = 489
        Me.pb_green_village_3.TabStop = False
        '
        'pb_blue_village_7
        '
        Me.pb_blue_village_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_village_7.Image = CType(resources.GetObject("pb_blue_village_7.Image"), System.Drawing.Image)
        Me.pb_blue_village_7.Location = New System.Drawing.Point(31, 372)
        Me.pb_blue_village_7.Name = "pb_blue_village_7"
        Me.pb_blue_village_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_blue_village_7.TabIndex = 503
        Me.pb_blue_village_7.TabStop = False
        '
        'pb_lilac_village_3
        '
        Me.pb_lilac_village_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_village_3.Image = CType(resources.GetObject("pb_lilac_village_3.Image"), System.Drawing.Image)
        Me.pb_lilac_village_3.Location = New System.Drawing.Point(82, 164)
        Me.pb_lilac_village_3.Name = "pb_lilac_village_3"
        Me.pb_lilac_village_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_village_3.TabIndex = 490
        Me.pb_lilac_village_3.TabStop = False
        '
        'pb_lilac_village_6
        '
        Me.pb_lilac_village_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_village_6.Image = CType(resources.GetObject("pb_lilac_village_6.Image"), System.Drawing.Image)
        Me.pb_lilac_village_6.Location = New System.Drawing.Point(82, 317)
        Me.pb_lilac_village_6.Name = "pb_lilac_village_6"
        Me.pb_lilac_village_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_village_6.TabIndex = 502
        Me.pb_lilac_village_6.TabStop = False
        '
        'pb_blue_village_4
        '
        Me.pb_blue_village_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_village_4.Image = CType(resources.GetObject("pb_blue_village_4.Image"), System.Drawing.Image)
        Me.pb_blue_village_4.Location = New System.Drawing.Point(31, 215)
        Me.pb_blue_village_4.Name = "pb_blue_village_4"
        Me.pb_blue_village_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_village_4.TabIndex = 491
        Me.pb_blue_village_4.TabStop = False
        '
        'pb_green_village_6
        '
        Me.pb_green_village_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_village_6.Image = CType(resources.GetObject("pb_green_village_6.Image"), System.Drawing.Image)
        Me.pb_green_village_6.Location = New System.Drawing.Point(133, 317)
        Me.pb_green_village_6.Name = "pb_green_village_6"
        Me.pb_green_village_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_village_6.TabIndex = 501
        Me.pb_green_village_6.TabStop = False
        '
        'pb_yellow_village_6
        '
        Me.pb_yellow_village_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_village_6.Image = CType(resources.GetObject("pb_yellow_village_6.Image"), System.Drawing.Image)
        Me.pb_yellow_village_6.Location = New System.Drawing.Point(184, 317)
        Me.pb_yellow_village_6.Name = "pb_yellow_village_6"
        Me.pb_yellow_village_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_village_6.TabIndex = 500
        Me.pb_yellow_village_6.TabStop = False
        '
        'pb_yellow_village_4
        '
        Me.pb_yellow_village_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_village_4.Image = CType(resources.GetObject("pb_yellow_village_4.Image"), System.Drawing.Image)
        Me.pb_yellow_village_4.Location = New System.Drawing.Point(184, 215)
        Me.pb_yellow_village_4.Name = "pb_yellow_village_4"
        Me.pb_yellow_village_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_village_4.TabIndex = 492
        Me.pb_yellow_village_4.TabStop = False
        '
        'pb_lilac_village_4
        '
        Me.pb_lilac_village_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_village_4.Image = CType(resources.GetObject("pb_lilac_village_4.Image"), System.Drawing.Image)
        Me.pb_lilac_village_4.Location = New System.Drawing.Point(82, 215)
        Me.pb_lilac_village_4.Name = "pb_lilac_village_4"
        Me.pb_lilac_village_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_village_4.TabIndex = 494
        Me.pb_lilac_village_4.TabStop = False
        '
        'pb_blue_village_6
        '
        Me.pb_blue_village_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_village_6.Image = CType(resources.GetObject("pb_blue_village_6.Image"), System.Drawing.Image)
        Me.pb_blue_village_6.Location = New System.Drawing.Point(31, 317)
        Me.pb_blue_village_6.Name = "pb_blue_village_6"
        Me.pb_blue_village_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_village_6.TabIndex = 499
        Me.pb_blue_village_6.TabStop = False
        '
        'pb_blue_village_5
        '
        Me.pb_blue_village_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_village_5.Image = CType(resources.GetObject("pb_blue_village_5.Image"), System.Drawing.Image)
        Me.pb_blue_village_5.Location = New System.Drawing.Point(31, 266)
        Me.pb_blue_village_5.Name = "pb_blue_village_5"
        Me.pb_blue_village_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_village_5.TabIndex = 495
        Me.pb_blue_village_5.TabStop = False
        '
        'pb_lilac_village_5
        '
        Me.pb_lilac_village_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_village_5.Image = CType(resources.GetObject("pb_lilac_village_5.Image"), System.Drawing.Image)
        Me.pb_lilac_village_5.Location = New System.Drawing.Point(82, 266)
        Me.pb_lilac_village_5.Name = "pb_lilac_village_5"
        Me.pb_lilac_village_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_village_5.TabIndex = 498
        Me.pb_lilac_village_5.TabStop = False
        '
        'pb_green_village_5
        '
        Me.pb_green_village_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_village_5.Image = CType(resources.GetObject("pb_green_village_5.Image"), System.Drawing.Image)
        Me.pb_green_village_5.Location = New System.Drawing.Point(133, 266)
        Me.pb_green_village_5.Name = "pb_green_village_5"
        Me.pb_green_village_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_village_5.TabIndex = 497
        Me.pb_green_village_5.TabStop = False
        '
        'pb_yellow_village_5
        '
        Me.pb_yellow_village_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_village_5.Image = CType(resources.GetObject("pb_yellow_village_5.Image"), System.Drawing.Image)
        Me.pb_yellow_village_5.Location = New System.Drawing.Point(184, 266)
        Me.pb_yellow_village_5.Name = "pb_yellow_village_5"
        Me.pb_yellow_village_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_village_5.TabIndex = 496
        Me.pb_yellow_village_5.TabStop = False
        '
        'pb_lilac_well_7
        '
        Me.pb_lilac_well_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_well_7.Location = New System.Drawing.Point(1384, 92)
        Me.pb_lilac_well_7.Name = "pb_lilac_well_7"
        Me.pb_lilac_well_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_lilac_well_7.TabIndex = 534
        Me.pb_lilac_well_7.TabStop = False
        '
        'pb_blue_well_1
        '
        Me.pb_blue_well_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_well_1.Location = New System.Drawing.Point(1078, 43)
        Me.pb_blue_well_1.Name = "pb_blue_well_1"
        Me.pb_blue_well_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_well_1.TabIndex = 507
        Me.pb_blue_well_1.TabStop = False
        '
        'pb_lilac_well_1
        '
        Me.pb_lilac_well_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_well_1.Location = New System.Drawing.Point(1078, 95)
        Me.pb_lilac_well_1.Name = "pb_lilac_well_1"
        Me.pb_lilac_well_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_well_1.TabIndex = 510
        Me.pb_lilac_well_1.TabStop = False
        '
        'pb_blue_well_7
        '
        Me.pb_blue_well_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_well_7.Location = New System.Drawing.Point(1384, 41)
        Me.pb_blue_well_7.Name = "pb_blue_well_7"
        Me.pb_blue_well_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_blue_well_7.TabIndex = 531
        Me.pb_blue_well_7.TabStop = False
        '
        'pb_green_well_7
        '
        Me.pb_green_well_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_well_7.Location = New System.Drawing.Point(1384, 143)
        Me.pb_green_well_7.Name = "pb_green_well_7"
        Me.pb_green_well_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_green_well_7.TabIndex = 533
        Me.pb_green_well_7.TabStop = False
        '
        'pb_yellow_well_7
        '
        Me.pb_yellow_well_7.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_well_7.Location = New System.Drawing.Point(1384, 194)
        Me.pb_yellow_well_7.Name = "pb_yellow_well_7"
        Me.pb_yellow_well_7.Size = New System.Drawing.Size(50, 50)
        Me.pb_yellow_well_7.TabIndex = 532
        Me.pb_yellow_well_7.TabStop = False
        '
        'pb_green_well_1
        '
        Me.pb_green_well_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_well_1.Location = New System.Drawing.Point(1078, 146)
        Me.pb_green_well_1.Name = "pb_green_well_1"
        Me.pb_green_well_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_well_1.TabIndex = 509
        Me.pb_green_well_1.TabStop = False
        '
        'pb_yellow_well_1
        '
        Me.pb_yellow_well_1.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_well_1.Location = New System.Drawing.Point(1078, 197)
        Me.pb_yellow_well_1.Name = "pb_yellow_well_1"
        Me.pb_yellow_well_1.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_well_1.TabIndex = 508
        Me.pb_yellow_well_1.TabStop = False
        '
        'pb_blue_well_2
        '
        Me.pb_blue_well_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_well_2.Location = New System.Drawing.Point(1129, 43)
        Me.pb_blue_well_2.Name = "pb_blue_well_2"
        Me.pb_blue_well_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_well_2.TabIndex = 511
        Me.pb_blue_well_2.TabStop = False
        '
        'pb_lilac_well_2
        '
        Me.pb_lilac_well_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_well_2.Location = New System.Drawing.Point(1129, 94)
        Me.pb_lilac_well_2.Name = "pb_lilac_well_2"
        Me.pb_lilac_well_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_well_2.TabIndex = 514
        Me.pb_lilac_well_2.TabStop = False
        '
        'pb_green_well_2
        '
        Me.pb_green_well_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_well_2.Location = New System.Drawing.Point(1129, 146)
        Me.pb_green_well_2.Name = "pb_green_well_2"
        Me.pb_green_well_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_well_2.TabIndex = 513
        Me.pb_green_well_2.TabStop = False
        '
        'pb_yellow_well_2
        '
        Me.pb_yellow_well_2.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_well_2.Location = New System.Drawing.Point(1129, 197)
        Me.pb_yellow_well_2.Name = "pb_yellow_well_2"
        Me.pb_yellow_well_2.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_well_2.TabIndex = 512
        Me.pb_yellow_well_2.TabStop = False
        '
        'pb_green_well_4
        '
        Me.pb_green_well_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_well_4.Location = New System.Drawing.Point(1231, 146)
        Me.pb_green_well_4.Name = "pb_green_well_4"
        Me.pb_green_well_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_well_4.TabIndex = 521
        Me.pb_green_well_4.TabStop = False
        '
        'pb_blue_well_3
        '
        Me.pb_blue_well_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_well_3.Location = New System.Drawing.Point(1180, 43)
        Me.pb_blue_well_3.Name = "pb_blue_well_3"
        Me.pb_blue_well_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_well_3.TabIndex = 515
        Me.pb_blue_well_3.TabStop = False
        '
        'pb_lilac_well_3
        '
        Me.pb_lilac_well_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_well_3.Location = New System.Drawing.Point(1180, 95)
        Me.pb_lilac_well_3.Name = "pb_lilac_well_3"
        Me.pb_lilac_well_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_well_3.TabIndex = 518
        Me.pb_lilac_well_3.TabStop = False
        '
        'pb_green_well_3
        '
        Me.pb_green_well_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_well_3.Location = New System.Drawing.Point(1180, 146)
        Me.pb_green_well_3.Name = "pb_green_well_3"
        Me.pb_green_well_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_well_3.TabIndex = 517
        Me.pb_green_well_3.TabStop = False
        '
        'pb_yellow_well_3
        '
        Me.pb_yellow_well_3.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_well_3.Location = New System.Drawing.Point(1180, 197)
        Me.pb_yellow_well_3.Name = "pb_yellow_well_3"
        Me.pb_yellow_well_3.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_well_3.TabIndex = 516
        Me.pb_yellow_well_3.TabStop = False
        '
        'pb_blue_well_4
        '
        Me.pb_blue_well_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_well_4.Location = New System.Drawing.Point(1231, 43)
        Me.pb_blue_well_4.Name = "pb_blue_well_4"
        Me.pb_blue_well_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_well_4.TabIndex = 519
        Me.pb_blue_well_4.TabStop = False
        '
        'pb_lilac_well_4
        '
        Me.pb_lilac_well_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_well_4.Location = New System.Drawing.Point(1231, 94)
        Me.pb_lilac_well_4.Name = "pb_lilac_well_4"
        Me.pb_lilac_well_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_well_4.TabIndex = 522
        Me.pb_lilac_well_4.TabStop = False
        '
        'pb_yellow_well_4
        '
        Me.pb_yellow_well_4.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_well_4.Location = New System.Drawing.Point(1231, 197)
        Me.pb_yellow_well_4.Name = "pb_yellow_well_4"
        Me.pb_yellow_well_4.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_well_4.TabIndex = 520
        Me.pb_yellow_well_4.TabStop = False
        '
        'pb_blue_well_5
        '
        Me.pb_blue_well_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_well_5.Location = New System.Drawing.Point(1282, 43)
        Me.pb_blue_well_5.Name = "pb_blue_well_5"
        Me.pb_blue_well_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_well_5.TabIndex = 523
        Me.pb_blue_well_5.TabStop = False
        '
        'pb_lilac_well_5
        '
        Me.pb_lilac_well_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_well_5.Location = New System.Drawing.Point(1282, 95)
        Me.pb_lilac_well_5.Name = "pb_lilac_well_5"
        Me.pb_lilac_well_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_well_5.TabIndex = 526
        Me.pb_lilac_well_5.TabStop = False
        '
        'pb_green_well_5
        '
        Me.pb_green_well_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_well_5.Location = New System.Drawing.Point(1282, 146)
        Me.pb_green_well_5.Name = "pb_green_well_5"
        Me.pb_green_well_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_well_5.TabIndex = 525
        Me.pb_green_well_5.TabStop = False
        '
        'pb_yellow_well_5
        '
        Me.pb_yellow_well_5.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_well_5.Location = New System.Drawing.Point(1282, 197)
        Me.pb_yellow_well_5.Name = "pb_yellow_well_5"
        Me.pb_yellow_well_5.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_well_5.TabIndex = 524
        Me.pb_yellow_well_5.TabStop = False
        '
        'pb_yellow_well_6
        '
        Me.pb_yellow_well_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_well_6.Location = New System.Drawing.Point(1333, 197)
        Me.pb_yellow_well_6.Name = "pb_yellow_well_6"
        Me.pb_yellow_well_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_well_6.TabIndex = 528
        Me.pb_yellow_well_6.TabStop = False
        '
        'pb_green_well_6
        '
        Me.pb_green_well_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_well_6.Location = New System.Drawing.Point(1333, 144)
        Me.pb_green_well_6.Name = "pb_green_well_6"
        Me.pb_green_well_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_well_6.TabIndex = 529
        Me.pb_green_well_6.TabStop = False
        '
        'pb_lilac_well_6
        '
        Me.pb_lilac_well_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_well_6.Location = New System.Drawing.Point(1333, 95)
        Me.pb_lilac_well_6.Name = "pb_lilac_well_6"
        Me.pb_lilac_well_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_well_6.TabIndex = 530
        Me.pb_lilac_well_6.TabStop = False
        '
        'pb_blue_well_6
        '
        Me.pb_blue_well_6.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_well_6.Location = New System.Drawing.Point(1333, 43)
        Me.pb_blue_well_6.Name = "pb_blue_well_6"
        Me.pb_blue_well_6.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_well_6.TabIndex = 527
        Me.pb_blue_well_6.TabStop = False
        '
        'pb_blue_scarab_on_tomb
        '
        Me.pb_blue_scarab_on_tomb.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_scarab_on_tomb.Image = CType(resources.GetObject("pb_blue_scarab_on_tomb.Image"), System.Drawing.Image)
        Me.pb_blue_scarab_on_tomb.Location = New System.Drawing.Point(28, 469)
        Me.pb_blue_scarab_on_tomb.Name = "pb_blue_scarab_on_tomb"
        Me.pb_blue_scarab_on_tomb.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_scarab_on_tomb.TabIndex = 396
        Me.pb_blue_scarab_on_tomb.TabStop = False
        '
        'pb_lilac_scarab_on_tomb
        '
        Me.pb_lilac_scarab_on_tomb.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_scarab_on_tomb.Image = CType(resources.GetObject("pb_lilac_scarab_on_tomb.Image"), System.Drawing.Image)
        Me.pb_lilac_scarab_on_tomb.Location = New System.Drawing.Point(79, 469)
        Me.pb_lilac_scarab_on_tomb.Name = "pb_lilac_scarab_on_tomb"
        Me.pb_lilac_scarab_on_tomb.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_scarab_on_tomb.TabIndex = 396
        Me.pb_lilac_scarab_on_tomb.TabStop = False
        '
        'pb_green_scarab_on_tomb
        '
        Me.pb_green_scarab_on_tomb.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_scarab_on_tomb.Image = CType(resources.GetObject("pb_green_scarab_on_tomb.Image"), System.Drawing.Image)
        Me.pb_green_scarab_on_tomb.Location = New System.Drawing.Point(130, 470)
        Me.pb_green_scarab_on_tomb.Name = "pb_green_scarab_on_tomb"
        Me.pb_green_scarab_on_tomb.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_scarab_on_tomb.TabIndex = 396
        Me.pb_green_scarab_on_tomb.TabStop = False
        '
        'pb_yellow_scarab_on_tomb
        '
        Me.pb_yellow_scarab_on_tomb.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_scarab_on_tomb.Image = CType(resources.GetObject("pb_yellow_scarab_on_tomb.Image"), System.Drawing.Image)
        Me.pb_yellow_scarab_on_tomb.Location = New System.Drawing.Point(181, 469)
        Me.pb_yellow_scarab_on_tomb.Name = "pb_yellow_scarab_on_tomb"
        Me.pb_yellow_scarab_on_tomb.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_scarab_on_tomb.TabIndex = 396
        Me.pb_yellow_scarab_on_tomb.TabStop = False
        '
        'pb_yellow_scarab
        '
        Me.pb_yellow_scarab.BackColor = System.Drawing.Color.Transparent
        Me.pb_yellow_scarab.Image = CType(resources.GetObject("pb_yellow_scarab.Image"), System.Drawing.Image)
        Me.pb_yellow_scarab.Location = New System.Drawing.Point(1087, 442)
        Me.pb_yellow_scarab.Name = "pb_yellow_scarab"
        Me.pb_yellow_scarab.Size = New System.Drawing.Size(45, 45)
        Me.pb_yellow_scarab.TabIndex = 539
        Me.pb_yellow_scarab.TabStop = False
        '
        'pb_green_scarab
        '
        Me.pb_green_scarab.BackColor = System.Drawing.Color.Transparent
        Me.pb_green_scarab.Image = CType(resources.GetObject("pb_green_scarab.Image"), System.Drawing.Image)
        Me.pb_green_scarab.Location = New System.Drawing.Point(1087, 391)
        Me.pb_green_scarab.Name = "pb_green_scarab"
        Me.pb_green_scarab.Size = New System.Drawing.Size(45, 45)
        Me.pb_green_scarab.TabIndex = 538
        Me.pb_green_scarab.TabStop = False
        '
        'pb_lilac_scarab
        '
        Me.pb_lilac_scarab.BackColor = System.Drawing.Color.Transparent
        Me.pb_lilac_scarab.Image = CType(resources.GetObject("pb_lilac_scarab.Image"), System.Drawing.Image)
        Me.pb_lilac_scarab.Location = New System.Drawing.Point(1087, 342)
        Me.pb_lilac_scarab.Name = "pb_lilac_scarab"
        Me.pb_lilac_scarab.Size = New System.Drawing.Size(45, 45)
        Me.pb_lilac_scarab.TabIndex = 537
        Me.pb_lilac_scarab.TabStop = False
        '
        'pb_blue_scarab
        '
        Me.pb_blue_scarab.BackColor = System.Drawing.Color.Transparent
        Me.pb_blue_scarab.Image = CType(resources.GetObject("pb_blue_scarab.Image"), System.Drawing.Image)
        Me.pb_blue_scarab.Location = New System.Drawing.Point(1087, 293)
        Me.pb_blue_scarab.Name = "pb_blue_scarab"
        Me.pb_blue_scarab.Size = New System.Drawing.Size(45, 45)
        Me.pb_blue_scarab.TabIndex = 536
        Me.pb_blue_scarab.TabStop = False
        '
        'pb_help_cast
        '
        Me.pb_help_cast.Image = CType(resources.GetObject("pb_help_cast.Image"), System.Drawing.Image)
        Me.pb_help_cast.Location = New System.Drawing.Point(1273, 846)
        Me.pb_help_cast.Name = "pb_help_cast"
        Me.pb_help_cast.Size = New System.Drawing.Size(32, 18)
        Me.pb_help_cast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_help_cast.TabIndex = 548
        Me.pb_help_cast.TabStop = False
        '
        'focus_kader
        '
        Me.focus_kader.BackColor = System.Drawing.Color.Transparent
        Me.focus_kader.Enabled = False
        Me.focus_kader.Image = CType(resources.GetObject("focus_kader.Image"), System.Drawing.Image)
        Me.focus_kader.Location = New System.Drawing.Point(279, 41)
        Me.focus_kader.Name = "focus_kader"
        Me.focus_kader.Size = New System.Drawing.Size(45, 45)
        Me.focus_kader.TabIndex = 549
        Me.focus_kader.TabStop = False
        Me.focus_kader.Visible = False
        '
        'pb_temp
        '
        Me.pb_temp.BackColor = System.Drawing.Color.Transparent
        Me.pb_temp.Location = New System.Drawing.Point(330, 43)
        Me.pb_temp.Name = "pb_temp"
        Me.pb_temp.Size = New System.Drawing.Size(45, 45)
        Me.pb_temp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_temp.TabIndex = 550
        Me.pb_temp.TabStop = False
        Me.pb_temp.Visible = False
        '
        'Parkeer
        '
        Me.Parkeer.BackColor = System.Drawing.Color.Transparent
        Me.Parkeer.Location = New System.Drawing.Point(389, 41)
        Me.Parkeer.Name = "Parkeer"
        Me.Parkeer.Size = New System.Drawing.Size(45, 45)
        Me.Parkeer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Parkeer.TabIndex = 551
        Me.Parkeer.TabStop = False
        Me.Parkeer.Visible = False
        '
        'arrow
        '
        Me.arrow.BackColor = System.Drawing.Color.Transparent
        Me.arrow.Location = New System.Drawing.Point(1100, 800)
        Me.arrow.Name = "arrow"
        Me.arrow.Size = New System.Drawing.Size(23, 53)
        Me.arrow.TabIndex = 552
        Me.arrow.TabStop = False
        '
        'arrow_blue_45
        '
        Me.arrow_blue_45.BackColor = System.Drawing.Color.Transparent
        Me.arrow_blue_45.Location = New System.Drawing.Point(1138, 293)
        Me.arrow_blue_45.Name = "arrow_blue_45"
        Me.arrow_blue_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_blue_45.TabIndex = 553
        Me.arrow_blue_45.TabStop = False
        '
        'arrow_lilac_45
        '
        Me.arrow_lilac_45.BackColor = System.Drawing.Color.Transparent
        Me.arrow_lilac_45.Location = New System.Drawing.Point(1138, 342)
        Me.arrow_lilac_45.Name = "arrow_lilac_45"
        Me.arrow_lilac_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_lilac_45.TabIndex = 554
        Me.arrow_lilac_45.TabStop = False
        '
        'arrow_green_45
        '
        Me.arrow_green_45.BackColor = System.Drawing.Color.Transparent
        Me.arrow_green_45.Location = New System.Drawing.Point(1138, 391)
        Me.arrow_green_45.Name = "arrow_green_45"
        Me.arrow_green_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_green_45.TabIndex = 555
        Me.arrow_green_45.TabStop = False
        '
        'arrow_yellow_45
        '
        Me.arrow_yellow_45.BackColor = System.Drawing.Color.Transparent
        Me.arrow_yellow_45.Location = New System.Drawing.Point(1138, 441)
        Me.arrow_yellow_45.Name = "arrow_yellow_45"
        Me.arrow_yellow_45.Size = New System.Drawing.Size(20, 45)
        Me.arrow_yellow_45.TabIndex = 556
        Me.arrow_yellow_45.TabStop = False
        '
        'pb_bullet
        '
        Me.pb_bullet.BackColor = System.Drawing.Color.Transparent
        Me.pb_bullet.Image = CType(resources.GetObject("pb_bullet.Image"), System.Drawing.Image)
        Me.pb_bullet.Location = New System.Drawing.Point(480, 43)
        Me.pb_bullet.Name = "pb_bullet"
        Me.pb_bullet.Size = New System.Drawing.Size(20, 20)
        Me.pb_bullet.TabIndex = 557
        Me.pb_bullet.TabStop = False
        Me.pb_bullet.Visible = False
        '
        'pb_biter
        '
        Me.pb_biter.BackColor = System.Drawing.Color.Transparent
        Me.pb_biter.Image = CType(resources.GetObject("pb_biter.Image"), System.Drawing.Image)
        Me.pb_biter.Location = New System.Drawing.Point(279, 107)
        Me.pb_biter.Name = "pb_biter"
        Me.pb_biter.Size = New System.Drawing.Size(30, 32)
        Me.pb_biter.TabIndex = 559
        Me.pb_biter.TabStop = False
        Me.pb_biter.Visible = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1454, 901)
        Me.Controls.Add(Me.pb_biter)
        Me.Controls.Add(Me.pb_bullet)
        Me.Controls.Add(Me.arrow_yellow_45)
        Me.Controls.Add(Me.arrow_green_45)
        Me.Controls.Add(Me.arrow_lilac_45)
        Me.Controls.Add(Me.arrow_blue_45)
        Me.Controls.Add(Me.arrow)
        Me.Controls.Add(Me.Parkeer)
        Me.Controls.Add(Me.pb_temp)
        Me.Controls.Add(Me.focus_kader)
        Me.Controls.Add(Me.pb_help_cast)
        Me.Controls.Add(Me.yellow_hitcount)
        Me.Controls.Add(Me.yellow_ones)
        Me.Controls.Add(Me.green_hitcount)
        Me.Controls.Add(Me.green_ones)
        Me.Controls.Add(Me.lilac_hitcount)
        Me.Controls.Add(Me.lilac_ones)
        Me.Controls.Add(Me.blue_hitcount)
        Me.Controls.Add(Me.blue_ones)
        Me.Controls.Add(Me.pb_yellow_scarab)
        Me.Controls.Add(Me.pb_green_scarab)
        Me.Controls.Add(Me.pb_lilac_scarab)
        Me.Controls.Add(Me.pb_blue_scarab)
        Me.Controls.Add(Me.pb_yellow_scarab_on_tomb)
        Me.Controls.Add(Me.pb_green_scarab_on_tomb)
        Me.Controls.Add(Me.pb_lilac_scarab_on_tomb)
        Me.Controls.Add(Me.pb_blue_scarab_on_tomb)
        Me.Controls.Add(Me.pb_lilac_well_7)
        Me.Controls.Add(Me.pb_blue_well_1)
        Me.Controls.Add(Me.pb_lilac_well_1)
        Me.Controls.Add(Me.pb_blue_well_7)
        Me.Controls.Add(Me.pb_green_well_7)
        Me.Controls.Add(Me.pb_yellow_well_7)
        Me.Controls.Add(Me.pb_green_well_1)
        Me.Controls.Add(Me.pb_yellow_well_1)
        Me.Controls.Add(Me.pb_blue_well_2)
        Me.Controls.Add(Me.pb_lilac_well_2)
        Me.Controls.Add(Me.pb_green_well_2)
        Me.Controls.Add(Me.pb_yellow_well_2)
        Me.Controls.Add(Me.pb_green_well_4)
        Me.Controls.Add(Me.pb_blue_well_3)
        Me.Controls.Add(Me.pb_lilac_well_3)
        Me.Controls.Add(Me.pb_green_well_3)
        Me.Controls.Add(Me.pb_yellow_well_3)
        Me.Controls.Add(Me.pb_blue_well_4)
        Me.Controls.Add(Me.pb_lilac_well_4)
        Me.Controls.Add(Me.pb_yellow_well_4)
        Me.Controls.Add(Me.pb_blue_well_5)
        Me.Controls.Add(Me.pb_lilac_well_5)
        Me.Controls.Add(Me.pb_green_well_5)
        Me.Controls.Add(Me.pb_yellow_well_5)
        Me.Controls.Add(Me.pb_yellow_well_6)
        Me.Controls.Add(Me.pb_green_well_6)
        Me.Controls.Add(Me.pb_lilac_well_6)
        Me.Controls.Add(Me.pb_blue_well_6)
        Me.Controls.Add(Me.pb_cast)
        Me.Controls.Add(Me.pb_scarab)
        Me.Controls.Add(Me.pb_green_village_4)
        Me.Controls.Add(Me.pb_crown)
        Me.Controls.Add(Me.pb_blue_village_1)
        Me.Controls.Add(Me.pb_yellow_village_1)
        Me.Controls.Add(Me.Die)
        Me.Controls.Add(Me.pb_green_village_1)
        Me.Controls.Add(Me.pb_lilac_village_1)
        Me.Controls.Add(Me.pb_blue_village_2)
        Me.Controls.Add(Me.pb_yellow_village_2)
        Me.Controls.Add(Me.pb_green_village_2)
        Me.Controls.Add(Me.pb_lilac_village_2)
        Me.Controls.Add(Me.pb_lilac_village_7)
        Me.Controls.Add(Me.pb_blue_village_3)
        Me.Controls.Add(Me.pb_green_village_7)
        Me.Controls.Add(Me.pb_yellow_village_7)
        Me.Controls.Add(Me.pb_yellow_village_3)
        Me.Controls.Add(Me.pb_green_village_3)
        Me.Controls.Add(Me.pb_blue_village_7)
        Me.Controls.Add(Me.pb_lilac_village_3)
        Me.Controls.Add(Me.pb_lilac_village_6)
        Me.Controls.Add(Me.pb_blue_village_4)
        Me.Controls.Add(Me.pb_green_village_6)
        Me.Controls.Add(Me.pb_yellow_village_6)
        Me.Controls.Add(Me.pb_yellow_village_4)
        Me.Controls.Add(Me.pb_lilac_village_4)
        Me.Controls.Add(Me.pb_blue_village_6)
        Me.Controls.Add(Me.pb_blue_village_5)
        Me.Controls.Add(Me.pb_lilac_village_5)
        Me.Controls.Add(Me.pb_green_village_5)
        Me.Controls.Add(Me.pb_yellow_village_5)
        Me.Controls.Add(Me.pb_reset_game)
        Me.Controls.Add(Me.pb_lilac_marble_6)
        Me.Controls.Add(Me.pb_new_game)
        Me.Controls.Add(Me.pb_green_marble_6)
        Me.Controls.Add(Me.btn_clear)
        Me.Controls.Add(Me.pb_yellow_marble_6)
        Me.Controls.Add(Me.lbl_koptekst)
        Me.Controls.Add(Me.pb_blue_marble_6)
        Me.Controls.Add(Me.lst_log)
        Me.Controls.Add(Me.pb_green_marble_3)
        Me.Controls.Add(Me.pb_blue_marble_1)
        Me.Controls.Add(Me.pb_yellow_marble_1)
        Me.Controls.Add(Me.c57)
        Me.Controls.Add(Me.pb_green_marble_1)
        Me.Controls.Add(Me.c56)
        Me.Controls.Add(Me.pb_lilac_marble_1)
        Me.Controls.Add(Me.c55)
        Me.Controls.Add(Me.pb_blue_marble_2)
        Me.Controls.Add(Me.c54)
        Me.Controls.Add(Me.pb_yellow_marble_2)
        Me.Controls.Add(Me.c53)
        Me.Controls.Add(Me.pb_green_marble_2)
        Me.Controls.Add(Me.c51)
        Me.Controls.Add(Me.pb_lilac_marble_2)
        Me.Controls.Add(Me.c50)
        Me.Controls.Add(Me.pb_lilac_marble_5)
        Me.Controls.Add(Me.c52)
        Me.Controls.Add(Me.pb_blue_marble_3)
        Me.Controls.Add(Me.c40)
        Me.Controls.Add(Me.pb_green_marble_5)
        Me.Controls.Add(Me.c41)
        Me.Controls.Add(Me.pb_yellow_marble_5)
        Me.Controls.Add(Me.c42)
        Me.Controls.Add(Me.pb_yellow_marble_3)
        Me.Controls.Add(Me.c43)
        Me.Controls.Add(Me.pb_lilac_marble_3)
        Me.Controls.Add(Me.c44)
        Me.Controls.Add(Me.pb_blue_marble_5)
        Me.Controls.Add(Me.c45)
        Me.Controls.Add(Me.pb_blue_marble_4)
        Me.Controls.Add(Me.c46)
        Me.Controls.Add(Me.pb_lilac_marble_4)
        Me.Controls.Add(Me.c47)
        Me.Controls.Add(Me.pb_green_marble_4)
        Me.Controls.Add(Me.c48)
        Me.Controls.Add(Me.pb_yellow_marble_4)
        Me.Controls.Add(Me.c49)
        Me.Controls.Add(Me.c30)
        Me.Controls.Add(Me.c31)
        Me.Controls.Add(Me.c32)
        Me.Controls.Add(Me.c33)
        Me.Controls.Add(Me.c34)
        Me.Controls.Add(Me.c35)
        Me.Controls.Add(Me.c36)
        Me.Controls.Add(Me.c37)
        Me.Controls.Add(Me.c38)
        Me.Controls.Add(Me.c39)
        Me.Controls.Add(Me.c18)
        Me.Controls.Add(Me.c19)
        Me.Controls.Add(Me.c20)
        Me.Controls.Add(Me.c21)
        Me.Controls.Add(Me.c22)
        Me.Controls.Add(Me.c23)
        Me.Controls.Add(Me.c24)
        Me.Controls.Add(Me.c25)
        Me.Controls.Add(Me.c26)
        Me.Controls.Add(Me.c27)
        Me.Controls.Add(Me.c28)
        Me.Controls.Add(Me.c29)
        Me.Controls.Add(Me.c6)
        Me.Controls.Add(Me.c7)
        Me.Controls.Add(Me.c8)
        Me.Controls.Add(Me.c9)
        Me.Controls.Add(Me.c10)
        Me.Controls.Add(Me.c11)
        Me.Controls.Add(Me.c12)
        Me.Controls.Add(Me.c13)
        Me.Controls.Add(Me.c14)
        Me.Controls.Add(Me.c15)
        Me.Controls.Add(Me.c16)
        Me.Controls.Add(Me.c17)
        Me.Controls.Add(Me.c2)
        Me.Controls.Add(Me.c1)
        Me.Controls.Add(Me.c3)
        Me.Controls.Add(Me.c4)
        Me.Controls.Add(Me.c0)
        Me.Controls.Add(Me.c5)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.txt_info)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.lbl_status.ResumeLayout(False)
        Me.lbl_status.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.c5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_marble_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_marble_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_marble_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_marble_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_marble_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_marble_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_marble_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_marble_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_marble_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_marble_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_marble_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_marble_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_marble_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_marble_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_marble_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_marble_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_marble_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_marble_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_marble_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_marble_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_marble_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_marble_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_marble_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_marble_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_scarab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_crown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_reset_game, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_village_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_village_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_village_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_village_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_village_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_village_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_village_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_village_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_village_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_village_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_village_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_village_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_village_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_village_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_village_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_village_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_village_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_village_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_village_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_village_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_village_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_village_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_village_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_village_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_village_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_village_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_village_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_village_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_well_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_well_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_well_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_well_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_well_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_well_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_well_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_well_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_well_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_well_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_well_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_well_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_well_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_well_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_well_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_well_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_well_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_well_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_well_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_well_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_well_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_well_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_well_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_well_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_well_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_well_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_well_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_well_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_scarab_on_tomb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_scarab_on_tomb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_scarab_on_tomb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_scarab_on_tomb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_yellow_scarab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green_scarab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_lilac_scarab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blue_scarab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_help_cast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Parkeer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_blue_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_lilac_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_green_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrow_yellow_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_bullet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_biter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
