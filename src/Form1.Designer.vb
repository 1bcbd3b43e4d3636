<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _B_Col As System.Windows.Forms.Button
    Friend WithEvents _B_End As System.Windows.Forms.Button
    Friend WithEvents _B_Wrt As System.Windows.Forms.Button
    Friend WithEvents _ChkB_Furi As System.Windows.Forms.CheckBox
    Friend WithEvents _ChkB_Resz As System.Windows.Forms.CheckBox
    Friend WithEvents _ChkB_Yhk As System.Windows.Forms.CheckBox
    Friend WithEvents _CMS_Out As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _CMS_Sel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _ColDlg As System.Windows.Forms.ColorDialog
    Friend WithEvents _DirTV As OzDirTV.OzDirTreeView
    Friend WithEvents _FileLV As OzTNLV.OzTNLV
    Friend WithEvents _GB_Org As System.Windows.Forms.GroupBox
    Friend WithEvents _GB_OutSize As System.Windows.Forms.GroupBox
    Friend WithEvents _GB_OutType As System.Windows.Forms.GroupBox
    Friend WithEvents _GB_Rect As System.Windows.Forms.GroupBox
    Friend WithEvents _L05 As System.Windows.Forms.Label
    Friend WithEvents _L06 As System.Windows.Forms.Label
    Friend WithEvents _L07 As System.Windows.Forms.Label
    Friend WithEvents _L08 As System.Windows.Forms.Label
    Friend WithEvents _L09 As System.Windows.Forms.Label
    Friend WithEvents _L10 As System.Windows.Forms.Label
    Friend WithEvents _L11 As System.Windows.Forms.Label
    Friend WithEvents _L12 As System.Windows.Forms.Label
    Friend WithEvents _L13 As System.Windows.Forms.Label
    Friend WithEvents _L14 As System.Windows.Forms.Label
    Friend WithEvents _L15 As System.Windows.Forms.Label
    Friend WithEvents _L16 As System.Windows.Forms.Label
    Friend WithEvents _LOrgH As System.Windows.Forms.Label
    Friend WithEvents _LOrgW As System.Windows.Forms.Label
    Friend WithEvents _LOutH As System.Windows.Forms.Label
    Friend WithEvents _LOutW As System.Windows.Forms.Label
    Friend WithEvents _MI_1024_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_1024_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_1280_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_1280_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_480_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_480_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_600_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_600_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_640_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_640_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_768_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_768_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_800_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_800_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_960_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_960_Sel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_CB_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _PB As OzPB
    Friend WithEvents _RB_Bmp As System.Windows.Forms.RadioButton
    Friend WithEvents _RB_CB As System.Windows.Forms.RadioButton
    Friend WithEvents _RB_Gif As System.Windows.Forms.RadioButton
    Friend WithEvents _RB_Jpeg As System.Windows.Forms.RadioButton
    Friend WithEvents _RB_Png As System.Windows.Forms.RadioButton
    Friend WithEvents _SavDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents _SC01 As System.Windows.Forms.SplitContainer
    Friend WithEvents _SC02 As System.Windows.Forms.SplitContainer
    Friend WithEvents _SC03 As System.Windows.Forms.SplitContainer
    Friend WithEvents _Sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Sep4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Sts As System.Windows.Forms.StatusStrip
    Friend WithEvents _StsFile As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _StsMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _TT As System.Windows.Forms.ToolTip
    Friend WithEvents _UD_OutH As OzUD.OzUD
    Friend WithEvents _UD_OutW As OzUD.OzUD
    Friend WithEvents _UD_RctH As OzUD.OzUD
    Friend WithEvents _UD_RctW As OzUD.OzUD
    Friend WithEvents _UD_RctX As OzUD.OzUD
    Friend WithEvents _UD_RctY As OzUD.OzUD
    Friend WithEvents _UD_WrtQty As OzUD.OzUD

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me._B_Col = New System.Windows.Forms.Button
        Me._B_End = New System.Windows.Forms.Button
        Me._B_Wrt = New System.Windows.Forms.Button
        Me._ChkB_Furi = New System.Windows.Forms.CheckBox
        Me._ChkB_Resz = New System.Windows.Forms.CheckBox
        Me._ChkB_Yhk = New System.Windows.Forms.CheckBox
        Me._CMS_Out = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._MI_640_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_800_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_1024_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_1280_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._Sep3 = New System.Windows.Forms.ToolStripSeparator
        Me._MI_480_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_600_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_768_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_960_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._Sep4 = New System.Windows.Forms.ToolStripSeparator
        Me._MI_CB_Out = New System.Windows.Forms.ToolStripMenuItem
        Me._CMS_Sel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._MI_640_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_800_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_1024_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_1280_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._Sep1 = New System.Windows.Forms.ToolStripSeparator
        Me._MI_480_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_600_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_768_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._MI_960_Sel = New System.Windows.Forms.ToolStripMenuItem
        Me._ColDlg = New System.Windows.Forms.ColorDialog
        Me._DirTV = New OzDirTV.OzDirTreeView
        Me._FileLV = New OzTNLV.OzTNLV
        Me._GB_Org = New System.Windows.Forms.GroupBox
        Me._LOrgH = New System.Windows.Forms.Label
        Me._LOrgW = New System.Windows.Forms.Label
        Me._L05 = New System.Windows.Forms.Label
        Me._L09 = New System.Windows.Forms.Label
        Me._GB_OutSize = New System.Windows.Forms.GroupBox
        Me._UD_OutH = New OzUD.OzUD
        Me._UD_OutW = New OzUD.OzUD
        Me._LOutH = New System.Windows.Forms.Label
        Me._LOutW = New System.Windows.Forms.Label
        Me._L14 = New System.Windows.Forms.Label
        Me._L16 = New System.Windows.Forms.Label
        Me._L15 = New System.Windows.Forms.Label
        Me._L08 = New System.Windows.Forms.Label
        Me._L12 = New System.Windows.Forms.Label
        Me._GB_OutType = New System.Windows.Forms.GroupBox
        Me._RB_Bmp = New System.Windows.Forms.RadioButton
        Me._RB_CB = New System.Windows.Forms.RadioButton
        Me._RB_Gif = New System.Windows.Forms.RadioButton
        Me._RB_Jpeg = New System.Windows.Forms.RadioButton
        Me._RB_Png = New System.Windows.Forms.RadioButton
        Me._UD_WrtQty = New OzUD.OzUD
        Me._L13 = New System.Windows.Forms.Label
        Me._GB_Rect = New System.Windows.Forms.GroupBox
        Me._UD_RctH = New OzUD.OzUD
        Me._UD_RctW = New OzUD.OzUD
        Me._UD_RctX = New OzUD.OzUD
        Me._UD_RctY = New OzUD.OzUD
        Me._L06 = New System.Windows.Forms.Label
        Me._L07 = New System.Windows.Forms.Label
        Me._L10 = New System.Windows.Forms.Label
        Me._L11 = New System.Windows.Forms.Label
        Me._PB = New OzPB
        Me._SavDlg = New System.Windows.Forms.SaveFileDialog
        Me._SC01 = New System.Windows.Forms.SplitContainer
        Me._SC02 = New System.Windows.Forms.SplitContainer
        Me._SC03 = New System.Windows.Forms.SplitContainer
        Me._Sts = New System.Windows.Forms.StatusStrip
        Me._StsMsg = New System.Windows.Forms.ToolStripStatusLabel
        Me._StsFile = New System.Windows.Forms.ToolStripStatusLabel
        Me._TT = New System.Windows.Forms.ToolTip(Me.components)
        Me._CMS_Out.SuspendLayout()
        Me._CMS_Sel.SuspendLayout()
        Me._GB_Org.SuspendLayout()
        Me._GB_OutSize.SuspendLayout()
        Me._GB_OutType.SuspendLayout()
        Me._GB_Rect.SuspendLayout()
        CType(Me._PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._SC01.Panel1.SuspendLayout()
        Me._SC01.Panel2.SuspendLayout()
        Me._SC01.SuspendLayout()
        Me._SC02.Panel1.SuspendLayout()
        Me._SC02.Panel2.SuspendLayout()
        Me._SC02.SuspendLayout()
        Me._SC03.Panel1.SuspendLayout()
        Me._SC03.Panel2.SuspendLayout()
        Me._SC03.SuspendLayout()
        Me._Sts.SuspendLayout()
        Me.SuspendLayout()
        '
        '_B_Col
        '
        Me._B_Col.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._B_Col.AutoSize = True
        Me._B_Col.BackColor = System.Drawing.Color.Black
        Me._B_Col.Enabled = False
        Me._B_Col.ForeColor = System.Drawing.Color.White
        Me._B_Col.Location = New System.Drawing.Point(598, 6)
        Me._B_Col.Name = "_B_Col"
        Me._B_Col.Size = New System.Drawing.Size(43, 36)
        Me._B_Col.TabIndex = 30
        Me._B_Col.TabStop = False
        Me._B_Col.Text = "背景"
        Me._B_Col.UseVisualStyleBackColor = False
        Me._B_Col.Visible = False
        '
        '_B_End
        '
        Me._B_End.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._B_End.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._B_End.Location = New System.Drawing.Point(594, 68)
        Me._B_End.Name = "_B_End"
        Me._B_End.Size = New System.Drawing.Size(47, 29)
        Me._B_End.TabIndex = 41
        Me._B_End.TabStop = False
        Me._B_End.Text = "終了"
        Me._TT.SetToolTip(Me._B_End, "ﾌﾟﾛｸﾞﾗﾑを終了します")
        '
        '_B_Wrt
        '
        Me._B_Wrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._B_Wrt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._B_Wrt.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._B_Wrt.Location = New System.Drawing.Point(540, 68)
        Me._B_Wrt.Name = "_B_Wrt"
        Me._B_Wrt.Size = New System.Drawing.Size(51, 29)
        Me._B_Wrt.TabIndex = 40
        Me._B_Wrt.TabStop = False
        Me._B_Wrt.Text = "書出し"
        Me._TT.SetToolTip(Me._B_Wrt, "出力ﾌｧｲﾙを書き出します")
        Me._B_Wrt.UseVisualStyleBackColor = False
        '
        '_ChkB_Furi
        '
        Me._ChkB_Furi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._ChkB_Furi.AutoSize = True
        Me._ChkB_Furi.Checked = True
        Me._ChkB_Furi.CheckState = System.Windows.Forms.CheckState.Checked
        Me._ChkB_Furi.Enabled = False
        Me._ChkB_Furi.Location = New System.Drawing.Point(523, 9)
        Me._ChkB_Furi.Name = "_ChkB_Furi"
        Me._ChkB_Furi.Size = New System.Drawing.Size(72, 16)
        Me._ChkB_Furi.TabIndex = 22
        Me._ChkB_Furi.TabStop = False
        Me._ChkB_Furi.Text = "余白振分"
        Me._ChkB_Furi.UseVisualStyleBackColor = True
        Me._ChkB_Furi.Visible = False
        '
        '_ChkB_Resz
        '
        Me._ChkB_Resz.AutoSize = True
        Me._ChkB_Resz.Location = New System.Drawing.Point(26, 73)
        Me._ChkB_Resz.Name = "_ChkB_Resz"
        Me._ChkB_Resz.Size = New System.Drawing.Size(60, 16)
        Me._ChkB_Resz.TabIndex = 20
        Me._ChkB_Resz.TabStop = False
        Me._ChkB_Resz.Text = "リサイズ"
        Me._ChkB_Resz.UseVisualStyleBackColor = True
        '
        '_ChkB_Yhk
        '
        Me._ChkB_Yhk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._ChkB_Yhk.AutoSize = True
        Me._ChkB_Yhk.Location = New System.Drawing.Point(523, 31)
        Me._ChkB_Yhk.Name = "_ChkB_Yhk"
        Me._ChkB_Yhk.Size = New System.Drawing.Size(48, 16)
        Me._ChkB_Yhk.TabIndex = 21
        Me._ChkB_Yhk.TabStop = False
        Me._ChkB_Yhk.Text = "余白"
        Me._ChkB_Yhk.UseVisualStyleBackColor = True
        Me._ChkB_Yhk.Visible = False
        '
        '_CMS_Out
        '
        Me._CMS_Out.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_640_Out, Me._MI_800_Out, Me._MI_1024_Out, Me._MI_1280_Out, Me._Sep3, Me._MI_480_Out, Me._MI_600_Out, Me._MI_768_Out, Me._MI_960_Out, Me._Sep4, Me._MI_CB_Out})
        Me._CMS_Out.Name = "_CMS_Out"
        Me._CMS_Out.Size = New System.Drawing.Size(127, 214)
        '
        '_MI_640_Out
        '
        Me._MI_640_Out.Name = "_MI_640_Out"
        Me._MI_640_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_640_Out.Text = "640×480"
        '
        '_MI_800_Out
        '
        Me._MI_800_Out.Name = "_MI_800_Out"
        Me._MI_800_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_800_Out.Text = "800×600"
        '
        '_MI_1024_Out
        '
        Me._MI_1024_Out.Name = "_MI_1024_Out"
        Me._MI_1024_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_1024_Out.Text = "1024×768"
        '
        '_MI_1280_Out
        '
        Me._MI_1280_Out.Name = "_MI_1280_Out"
        Me._MI_1280_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_1280_Out.Text = "1280×960"
        '
        '_Sep3
        '
        Me._Sep3.Name = "_Sep3"
        Me._Sep3.Size = New System.Drawing.Size(123, 6)
        '
        '_MI_480_Out
        '
        Me._MI_480_Out.Name = "_MI_480_Out"
        Me._MI_480_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_480_Out.Text = "480×640"
        '
        '_MI_600_Out
        '
        Me._MI_600_Out.Name = "_MI_600_Out"
        Me._MI_600_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_600_Out.Text = "600×800"
        '
        '_MI_768_Out
        '
        Me._MI_768_Out.Name = "_MI_768_Out"
        Me._MI_768_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_768_Out.Text = "768×1024"
        '
        '_MI_960_Out
        '
        Me._MI_960_Out.Name = "_MI_960_Out"
        Me._MI_960_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_960_Out.Text = "960×1280"
        '
        '_Sep4
        '
        Me._Sep4.Name = "_Sep4"
        Me._Sep4.Size = New System.Drawing.Size(123, 6)
        '
        '_MI_CB_Out
        '
        Me._MI_CB_Out.Name = "_MI_CB_Out"
        Me._MI_CB_Out.Size = New System.Drawing.Size(126, 22)
        Me._MI_CB_Out.Text = "ｸﾘｯﾌﾟﾎﾞｰﾄﾞ"
        '
        '_CMS_Sel
        '
        Me._CMS_Sel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_640_Sel, Me._MI_800_Sel, Me._MI_1024_Sel, Me._MI_1280_Sel, Me._Sep1, Me._MI_480_Sel, Me._MI_600_Sel, Me._MI_768_Sel, Me._MI_960_Sel})
        Me._CMS_Sel.Name = "_CMS_Sel"
        Me._CMS_Sel.Size = New System.Drawing.Size(125, 186)
        '
        '_MI_640_Sel
        '
        Me._MI_640_Sel.Name = "_MI_640_Sel"
        Me._MI_640_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_640_Sel.Text = "640×480"
        '
        '_MI_800_Sel
        '
        Me._MI_800_Sel.Name = "_MI_800_Sel"
        Me._MI_800_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_800_Sel.Text = "800×600"
        '
        '_MI_1024_Sel
        '
        Me._MI_1024_Sel.Name = "_MI_1024_Sel"
        Me._MI_1024_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_1024_Sel.Text = "1024×768"
        '
        '_MI_1280_Sel
        '
        Me._MI_1280_Sel.Name = "_MI_1280_Sel"
        Me._MI_1280_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_1280_Sel.Text = "1280×960"
        '
        '_Sep1
        '
        Me._Sep1.Name = "_Sep1"
        Me._Sep1.Size = New System.Drawing.Size(121, 6)
        '
        '_MI_480_Sel
        '
        Me._MI_480_Sel.Name = "_MI_480_Sel"
        Me._MI_480_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_480_Sel.Text = "480×640"
        '
        '_MI_600_Sel
        '
        Me._MI_600_Sel.Name = "_MI_600_Sel"
        Me._MI_600_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_600_Sel.Text = "600×800"
        '
        '_MI_768_Sel
        '
        Me._MI_768_Sel.Name = "_MI_768_Sel"
        Me._MI_768_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_768_Sel.Text = "768×1024"
        '
        '_MI_960_Sel
        '
        Me._MI_960_Sel.Name = "_MI_960_Sel"
        Me._MI_960_Sel.Size = New System.Drawing.Size(124, 22)
        Me._MI_960_Sel.Text = "960×1280"
        '
        '_DirTV
        '
        Me._DirTV.AllowDrop = True
        Me._DirTV.CheckBoxes = False
        Me._DirTV.Dock = System.Windows.Forms.DockStyle.Fill
        Me._DirTV.FullRowSelect = False
        Me._DirTV.HideSelection = False
        Me._DirTV.ImageIndex = 0
        Me._DirTV.ImageKey = ""
        Me._DirTV.Indent = 19
        Me._DirTV.ItemHeight = 16
        Me._DirTV.LabelEdit = False
        Me._DirTV.LineColor = System.Drawing.Color.Black
        Me._DirTV.Location = New System.Drawing.Point(0, 0)
        Me._DirTV.Name = "_DirTV"
        Me._DirTV.OzEnableHover = False
        Me._DirTV.OzEnableThumb = False
        Me._DirTV.OzEnableZip = False
        Me._DirTV.OzSelectedDirectory = "C:\"
        Me._DirTV.OzSelectedDrive = "C"
        Me._DirTV.PathSeparator = "\"
        Me._DirTV.Scrollable = True
        Me._DirTV.SelectedImageIndex = 0
        Me._DirTV.SelectedImageKey = ""
        Me._DirTV.SelectedNode = Nothing
        Me._DirTV.ShowLines = True
        Me._DirTV.ShowNodeToolTips = False
        Me._DirTV.ShowPlusMinus = True
        Me._DirTV.ShowRootLines = True
        Me._DirTV.Size = New System.Drawing.Size(168, 240)
        Me._DirTV.StateImageList = Nothing
        Me._DirTV.TabIndex = 1
        Me._DirTV.TabStop = False
        Me._DirTV.TreeViewNodeSorter = Nothing
        '
        '_FileLV
        '
        Me._FileLV.AllowDrop = True
        Me._FileLV.BackColor = System.Drawing.Color.White
        Me._FileLV.Dock = System.Windows.Forms.DockStyle.Fill
        Me._FileLV.HideSelection = False
        Me._FileLV.Location = New System.Drawing.Point(0, 0)
        Me._FileLV.MultiSelect = False
        Me._FileLV.Name = "_FileLV"
        Me._FileLV.OwnerDraw = True
        Me._FileLV.OzAutoSaveThumbnail = False
        Me._FileLV.OzBackColor = System.Drawing.Color.White
        Me._FileLV.OzCheckBox = False
        Me._FileLV.OzColorDeapth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me._FileLV.OzDirectory = Nothing
        Me._FileLV.OzEnableZip = False
        Me._FileLV.OzMultiSelect = False
        Me._FileLV.OzSelectedColor = System.Drawing.Color.Red
        Me._FileLV.OzSelectedFile = Nothing
        Me._FileLV.OzThumbnailSize = New System.Drawing.Size(64, 64)
        Me._FileLV.ShowItemToolTips = True
        Me._FileLV.Size = New System.Drawing.Size(168, 305)
        Me._FileLV.TabIndex = 2
        Me._FileLV.TabStop = False
        Me._FileLV.UseCompatibleStateImageBehavior = False
        '
        '_GB_Org
        '
        Me._GB_Org.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._GB_Org.Controls.Add(Me._LOrgH)
        Me._GB_Org.Controls.Add(Me._LOrgW)
        Me._GB_Org.Controls.Add(Me._L05)
        Me._GB_Org.Controls.Add(Me._L09)
        Me._GB_Org.Location = New System.Drawing.Point(7, 3)
        Me._GB_Org.Name = "_GB_Org"
        Me._GB_Org.Size = New System.Drawing.Size(180, 38)
        Me._GB_Org.TabIndex = 87
        Me._GB_Org.TabStop = False
        Me._GB_Org.Text = "元画像サイズ"
        '
        '_LOrgH
        '
        Me._LOrgH.BackColor = System.Drawing.Color.White
        Me._LOrgH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._LOrgH.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LOrgH.ForeColor = System.Drawing.SystemColors.WindowText
        Me._LOrgH.Location = New System.Drawing.Point(110, 13)
        Me._LOrgH.Margin = New System.Windows.Forms.Padding(0)
        Me._LOrgH.Name = "_LOrgH"
        Me._LOrgH.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me._LOrgH.Size = New System.Drawing.Size(63, 21)
        Me._LOrgH.TabIndex = 2
        Me._LOrgH.Text = "0"
        Me._LOrgH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_LOrgW
        '
        Me._LOrgW.BackColor = System.Drawing.Color.White
        Me._LOrgW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._LOrgW.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LOrgW.ForeColor = System.Drawing.SystemColors.WindowText
        Me._LOrgW.Location = New System.Drawing.Point(25, 13)
        Me._LOrgW.Margin = New System.Windows.Forms.Padding(0)
        Me._LOrgW.Name = "_LOrgW"
        Me._LOrgW.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me._LOrgW.Size = New System.Drawing.Size(63, 21)
        Me._LOrgW.TabIndex = 1
        Me._LOrgW.Text = "0"
        Me._LOrgW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_L05
        '
        Me._L05.AutoSize = True
        Me._L05.Location = New System.Drawing.Point(6, 18)
        Me._L05.Name = "_L05"
        Me._L05.Size = New System.Drawing.Size(17, 12)
        Me._L05.TabIndex = 64
        Me._L05.Text = "幅"
        '
        '_L09
        '
        Me._L09.AutoSize = True
        Me._L09.Location = New System.Drawing.Point(91, 18)
        Me._L09.Name = "_L09"
        Me._L09.Size = New System.Drawing.Size(17, 12)
        Me._L09.TabIndex = 63
        Me._L09.Text = "高"
        '
        '_GB_OutSize
        '
        Me._GB_OutSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._GB_OutSize.ContextMenuStrip = Me._CMS_Out
        Me._GB_OutSize.Controls.Add(Me._ChkB_Resz)
        Me._GB_OutSize.Controls.Add(Me._UD_OutH)
        Me._GB_OutSize.Controls.Add(Me._UD_OutW)
        Me._GB_OutSize.Controls.Add(Me._LOutH)
        Me._GB_OutSize.Controls.Add(Me._LOutW)
        Me._GB_OutSize.Controls.Add(Me._L14)
        Me._GB_OutSize.Controls.Add(Me._L16)
        Me._GB_OutSize.Controls.Add(Me._L15)
        Me._GB_OutSize.Controls.Add(Me._L08)
        Me._GB_OutSize.Controls.Add(Me._L12)
        Me._GB_OutSize.Location = New System.Drawing.Point(194, 3)
        Me._GB_OutSize.Name = "_GB_OutSize"
        Me._GB_OutSize.Size = New System.Drawing.Size(181, 95)
        Me._GB_OutSize.TabIndex = 89
        Me._GB_OutSize.TabStop = False
        Me._GB_OutSize.Text = "出力サイズ"
        '
        '_UD_OutH
        '
        Me._UD_OutH.AddButtonColor = System.Drawing.Color.Gainsboro
        Me._UD_OutH.AllowKeyInput = True
        Me._UD_OutH.AutoIncrement = True
        Me._UD_OutH.BackColor = System.Drawing.Color.White
        Me._UD_OutH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._UD_OutH.ContextMenuStrip = Me._CMS_Sel
        Me._UD_OutH.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.ZERO_0
        Me._UD_OutH.DecimalPlaces = 0
        Me._UD_OutH.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._UD_OutH.ForeColor = System.Drawing.SystemColors.WindowText
        Me._UD_OutH.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._UD_OutH.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me._UD_OutH.InputType = OzUD.OzUD.EnumInputType.NumberSimple
        Me._UD_OutH.InsertMode = False
        Me._UD_OutH.IntDate = CType(0, Long)
        Me._UD_OutH.IntTime = CType(0, Long)
        Me._UD_OutH.Location = New System.Drawing.Point(109, 12)
        Me._UD_OutH.Margin = New System.Windows.Forms.Padding(0)
        Me._UD_OutH.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._UD_OutH.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_OutH.Name = "_UD_OutH"
        Me._UD_OutH.PaddingZeroLength = 0
        Me._UD_OutH.Preset = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_OutH.SelectionColor = System.Drawing.Color.RoyalBlue
        Me._UD_OutH.Size = New System.Drawing.Size(63, 21)
        Me._UD_OutH.SubButtonColor = System.Drawing.Color.Gray
        Me._UD_OutH.TabIndex = 8
        Me._UD_OutH.Tag = "768"
        Me._UD_OutH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._UD_OutH.ThousandsSeparator = False
        Me._UD_OutH.Value = New Decimal(New Integer() {768, 0, 0, 0})
        Me._UD_OutH.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.NONE_0
        '
        '_UD_OutW
        '
        Me._UD_OutW.AddButtonColor = System.Drawing.Color.Gainsboro
        Me._UD_OutW.AllowKeyInput = True
        Me._UD_OutW.AutoIncrement = True
        Me._UD_OutW.BackColor = System.Drawing.Color.White
        Me._UD_OutW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._UD_OutW.ContextMenuStrip = Me._CMS_Sel
        Me._UD_OutW.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.ZERO_0
        Me._UD_OutW.DecimalPlaces = 0
        Me._UD_OutW.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._UD_OutW.ForeColor = System.Drawing.SystemColors.WindowText
        Me._UD_OutW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._UD_OutW.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me._UD_OutW.InputType = OzUD.OzUD.EnumInputType.NumberSimple
        Me._UD_OutW.InsertMode = False
        Me._UD_OutW.IntDate = CType(0, Long)
        Me._UD_OutW.IntTime = CType(0, Long)
        Me._UD_OutW.Location = New System.Drawing.Point(25, 12)
        Me._UD_OutW.Margin = New System.Windows.Forms.Padding(0)
        Me._UD_OutW.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._UD_OutW.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_OutW.Name = "_UD_OutW"
        Me._UD_OutW.PaddingZeroLength = 0
        Me._UD_OutW.Preset = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_OutW.SelectionColor = System.Drawing.Color.RoyalBlue
        Me._UD_OutW.Size = New System.Drawing.Size(63, 21)
        Me._UD_OutW.SubButtonColor = System.Drawing.Color.Gray
        Me._UD_OutW.TabIndex = 7
        Me._UD_OutW.Tag = "1024"
        Me._UD_OutW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._UD_OutW.ThousandsSeparator = False
        Me._UD_OutW.Value = New Decimal(New Integer() {1024, 0, 0, 0})
        Me._UD_OutW.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.NONE_0
        '
        '_LOutH
        '
        Me._LOutH.BackColor = System.Drawing.Color.White
        Me._LOutH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._LOutH.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LOutH.ForeColor = System.Drawing.SystemColors.WindowText
        Me._LOutH.Location = New System.Drawing.Point(109, 48)
        Me._LOutH.Margin = New System.Windows.Forms.Padding(0)
        Me._LOutH.Name = "_LOutH"
        Me._LOutH.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me._LOutH.Size = New System.Drawing.Size(63, 21)
        Me._LOutH.TabIndex = 10
        Me._LOutH.Text = "768"
        Me._LOutH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_LOutW
        '
        Me._LOutW.BackColor = System.Drawing.Color.White
        Me._LOutW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._LOutW.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LOutW.ForeColor = System.Drawing.SystemColors.WindowText
        Me._LOutW.Location = New System.Drawing.Point(25, 48)
        Me._LOutW.Margin = New System.Windows.Forms.Padding(0)
        Me._LOutW.Name = "_LOutW"
        Me._LOutW.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me._LOutW.Size = New System.Drawing.Size(63, 21)
        Me._LOutW.TabIndex = 9
        Me._LOutW.Text = "1024"
        Me._LOutW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_L14
        '
        Me._L14.AutoSize = True
        Me._L14.Location = New System.Drawing.Point(25, 36)
        Me._L14.Name = "_L14"
        Me._L14.Size = New System.Drawing.Size(76, 12)
        Me._L14.TabIndex = 86
        Me._L14.Text = "(実際のサイズ)"
        '
        '_L16
        '
        Me._L16.AutoSize = True
        Me._L16.Location = New System.Drawing.Point(91, 53)
        Me._L16.Name = "_L16"
        Me._L16.Size = New System.Drawing.Size(17, 12)
        Me._L16.TabIndex = 84
        Me._L16.Text = "高"
        '
        '_L15
        '
        Me._L15.AutoSize = True
        Me._L15.Location = New System.Drawing.Point(6, 53)
        Me._L15.Name = "_L15"
        Me._L15.Size = New System.Drawing.Size(17, 12)
        Me._L15.TabIndex = 85
        Me._L15.Text = "幅"
        '
        '_L08
        '
        Me._L08.AutoSize = True
        Me._L08.Location = New System.Drawing.Point(6, 18)
        Me._L08.Name = "_L08"
        Me._L08.Size = New System.Drawing.Size(17, 12)
        Me._L08.TabIndex = 80
        Me._L08.Text = "幅"
        '
        '_L12
        '
        Me._L12.AutoSize = True
        Me._L12.Location = New System.Drawing.Point(91, 18)
        Me._L12.Name = "_L12"
        Me._L12.Size = New System.Drawing.Size(17, 12)
        Me._L12.TabIndex = 81
        Me._L12.Text = "高"
        '
        '_GB_OutType
        '
        Me._GB_OutType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._GB_OutType.Controls.Add(Me._RB_Bmp)
        Me._GB_OutType.Controls.Add(Me._RB_CB)
        Me._GB_OutType.Controls.Add(Me._RB_Gif)
        Me._GB_OutType.Controls.Add(Me._RB_Jpeg)
        Me._GB_OutType.Controls.Add(Me._RB_Png)
        Me._GB_OutType.Controls.Add(Me._UD_WrtQty)
        Me._GB_OutType.Controls.Add(Me._L13)
        Me._GB_OutType.Location = New System.Drawing.Point(381, 3)
        Me._GB_OutType.Name = "_GB_OutType"
        Me._GB_OutType.Size = New System.Drawing.Size(125, 84)
        Me._GB_OutType.TabIndex = 11
        Me._GB_OutType.TabStop = False
        Me._GB_OutType.Text = "出力形式"
        '
        '_RB_Bmp
        '
        Me._RB_Bmp.AutoSize = True
        Me._RB_Bmp.Location = New System.Drawing.Point(7, 45)
        Me._RB_Bmp.Name = "_RB_Bmp"
        Me._RB_Bmp.Size = New System.Drawing.Size(44, 16)
        Me._RB_Bmp.TabIndex = 3
        Me._RB_Bmp.Text = "bmp"
        Me._RB_Bmp.UseVisualStyleBackColor = True
        '
        '_RB_CB
        '
        Me._RB_CB.AutoSize = True
        Me._RB_CB.ForeColor = System.Drawing.Color.Red
        Me._RB_CB.Location = New System.Drawing.Point(63, 13)
        Me._RB_CB.Name = "_RB_CB"
        Me._RB_CB.Size = New System.Drawing.Size(39, 16)
        Me._RB_CB.TabIndex = 5
        Me._RB_CB.Text = "CB"
        Me._TT.SetToolTip(Me._RB_CB, "ｸﾘｯﾌﾟﾎﾞｰﾄﾞ")
        Me._RB_CB.UseVisualStyleBackColor = True
        '
        '_RB_Gif
        '
        Me._RB_Gif.AutoSize = True
        Me._RB_Gif.Location = New System.Drawing.Point(7, 29)
        Me._RB_Gif.Name = "_RB_Gif"
        Me._RB_Gif.Size = New System.Drawing.Size(36, 16)
        Me._RB_Gif.TabIndex = 2
        Me._RB_Gif.Text = "gif"
        Me._RB_Gif.UseVisualStyleBackColor = True
        '
        '_RB_Jpeg
        '
        Me._RB_Jpeg.AutoSize = True
        Me._RB_Jpeg.Checked = True
        Me._RB_Jpeg.Location = New System.Drawing.Point(7, 13)
        Me._RB_Jpeg.Name = "_RB_Jpeg"
        Me._RB_Jpeg.Size = New System.Drawing.Size(44, 16)
        Me._RB_Jpeg.TabIndex = 1
        Me._RB_Jpeg.TabStop = True
        Me._RB_Jpeg.Text = "jpeg"
        Me._RB_Jpeg.UseVisualStyleBackColor = True
        '
        '_RB_Png
        '
        Me._RB_Png.AutoSize = True
        Me._RB_Png.Location = New System.Drawing.Point(7, 61)
        Me._RB_Png.Name = "_RB_Png"
        Me._RB_Png.Size = New System.Drawing.Size(41, 16)
        Me._RB_Png.TabIndex = 4
        Me._RB_Png.Text = "png"
        Me._RB_Png.UseVisualStyleBackColor = True
        '
        '_UD_WrtQty
        '
        Me._UD_WrtQty.AddButtonColor = System.Drawing.Color.Gainsboro
        Me._UD_WrtQty.AllowKeyInput = True
        Me._UD_WrtQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._UD_WrtQty.AutoIncrement = True
        Me._UD_WrtQty.BackColor = System.Drawing.SystemColors.Window
        Me._UD_WrtQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._UD_WrtQty.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.ZERO_0
        Me._UD_WrtQty.DecimalPlaces = 0
        Me._UD_WrtQty.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._UD_WrtQty.ForeColor = System.Drawing.SystemColors.WindowText
        Me._UD_WrtQty.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._UD_WrtQty.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me._UD_WrtQty.InputType = OzUD.OzUD.EnumInputType.NumberSimple
        Me._UD_WrtQty.InsertMode = False
        Me._UD_WrtQty.IntDate = CType(0, Long)
        Me._UD_WrtQty.IntTime = CType(0, Long)
        Me._UD_WrtQty.Location = New System.Drawing.Point(59, 55)
        Me._UD_WrtQty.Margin = New System.Windows.Forms.Padding(0)
        Me._UD_WrtQty.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me._UD_WrtQty.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_WrtQty.Name = "_UD_WrtQty"
        Me._UD_WrtQty.PaddingZeroLength = 0
        Me._UD_WrtQty.Preset = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_WrtQty.SelectionColor = System.Drawing.Color.RoyalBlue
        Me._UD_WrtQty.Size = New System.Drawing.Size(60, 23)
        Me._UD_WrtQty.SubButtonColor = System.Drawing.Color.Gray
        Me._UD_WrtQty.TabIndex = 6
        Me._UD_WrtQty.TabStop = False
        Me._UD_WrtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._UD_WrtQty.ThousandsSeparator = False
        Me._UD_WrtQty.Value = New Decimal(New Integer() {85, 0, 0, 0})
        Me._UD_WrtQty.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.NONE_0
        '
        '_L13
        '
        Me._L13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._L13.AutoSize = True
        Me._L13.Location = New System.Drawing.Point(59, 40)
        Me._L13.Name = "_L13"
        Me._L13.Size = New System.Drawing.Size(29, 12)
        Me._L13.TabIndex = 82
        Me._L13.Text = "品質"
        '
        '_GB_Rect
        '
        Me._GB_Rect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._GB_Rect.ContextMenuStrip = Me._CMS_Sel
        Me._GB_Rect.Controls.Add(Me._UD_RctH)
        Me._GB_Rect.Controls.Add(Me._UD_RctW)
        Me._GB_Rect.Controls.Add(Me._UD_RctX)
        Me._GB_Rect.Controls.Add(Me._UD_RctY)
        Me._GB_Rect.Controls.Add(Me._L06)
        Me._GB_Rect.Controls.Add(Me._L07)
        Me._GB_Rect.Controls.Add(Me._L10)
        Me._GB_Rect.Controls.Add(Me._L11)
        Me._GB_Rect.Location = New System.Drawing.Point(7, 45)
        Me._GB_Rect.Name = "_GB_Rect"
        Me._GB_Rect.Size = New System.Drawing.Size(180, 60)
        Me._GB_Rect.TabIndex = 88
        Me._GB_Rect.TabStop = False
        Me._GB_Rect.Text = "切り出しサイズ"
        '
        '_UD_RctH
        '
        Me._UD_RctH.AddButtonColor = System.Drawing.Color.Gainsboro
        Me._UD_RctH.AllowKeyInput = True
        Me._UD_RctH.AutoIncrement = True
        Me._UD_RctH.BackColor = System.Drawing.Color.White
        Me._UD_RctH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._UD_RctH.ContextMenuStrip = Me._CMS_Sel
        Me._UD_RctH.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.ZERO_0
        Me._UD_RctH.DecimalPlaces = 0
        Me._UD_RctH.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._UD_RctH.ForeColor = System.Drawing.SystemColors.WindowText
        Me._UD_RctH.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._UD_RctH.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me._UD_RctH.InputType = OzUD.OzUD.EnumInputType.NumberSimple
        Me._UD_RctH.InsertMode = False
        Me._UD_RctH.IntDate = CType(0, Long)
        Me._UD_RctH.IntTime = CType(0, Long)
        Me._UD_RctH.Location = New System.Drawing.Point(109, 35)
        Me._UD_RctH.Margin = New System.Windows.Forms.Padding(0)
        Me._UD_RctH.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._UD_RctH.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctH.Name = "_UD_RctH"
        Me._UD_RctH.PaddingZeroLength = 0
        Me._UD_RctH.Preset = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctH.SelectionColor = System.Drawing.Color.RoyalBlue
        Me._UD_RctH.Size = New System.Drawing.Size(63, 21)
        Me._UD_RctH.SubButtonColor = System.Drawing.Color.Gray
        Me._UD_RctH.TabIndex = 6
        Me._UD_RctH.Tag = "0"
        Me._UD_RctH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._UD_RctH.ThousandsSeparator = False
        Me._UD_RctH.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctH.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.NONE_0
        '
        '_UD_RctW
        '
        Me._UD_RctW.AddButtonColor = System.Drawing.Color.Gainsboro
        Me._UD_RctW.AllowKeyInput = True
        Me._UD_RctW.AutoIncrement = True
        Me._UD_RctW.BackColor = System.Drawing.Color.White
        Me._UD_RctW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._UD_RctW.ContextMenuStrip = Me._CMS_Sel
        Me._UD_RctW.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.ZERO_0
        Me._UD_RctW.DecimalPlaces = 0
        Me._UD_RctW.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._UD_RctW.ForeColor = System.Drawing.SystemColors.WindowText
        Me._UD_RctW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._UD_RctW.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me._UD_RctW.InputType = OzUD.OzUD.EnumInputType.NumberSimple
        Me._UD_RctW.InsertMode = False
        Me._UD_RctW.IntDate = CType(0, Long)
        Me._UD_RctW.IntTime = CType(0, Long)
        Me._UD_RctW.Location = New System.Drawing.Point(24, 35)
        Me._UD_RctW.Margin = New System.Windows.Forms.Padding(0)
        Me._UD_RctW.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._UD_RctW.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctW.Name = "_UD_RctW"
        Me._UD_RctW.PaddingZeroLength = 0
        Me._UD_RctW.Preset = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctW.SelectionColor = System.Drawing.Color.RoyalBlue
        Me._UD_RctW.Size = New System.Drawing.Size(63, 21)
        Me._UD_RctW.SubButtonColor = System.Drawing.Color.Gray
        Me._UD_RctW.TabIndex = 5
        Me._UD_RctW.Tag = "0"
        Me._UD_RctW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._UD_RctW.ThousandsSeparator = False
        Me._UD_RctW.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctW.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.NONE_0
        '
        '_UD_RctX
        '
        Me._UD_RctX.AddButtonColor = System.Drawing.Color.Gainsboro
        Me._UD_RctX.AllowKeyInput = True
        Me._UD_RctX.AutoIncrement = True
        Me._UD_RctX.BackColor = System.Drawing.Color.White
        Me._UD_RctX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._UD_RctX.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.ZERO_0
        Me._UD_RctX.DecimalPlaces = 0
        Me._UD_RctX.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._UD_RctX.ForeColor = System.Drawing.SystemColors.WindowText
        Me._UD_RctX.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._UD_RctX.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me._UD_RctX.InputType = OzUD.OzUD.EnumInputType.NumberSimple
        Me._UD_RctX.InsertMode = False
        Me._UD_RctX.IntDate = CType(0, Long)
        Me._UD_RctX.IntTime = CType(0, Long)
        Me._UD_RctX.Location = New System.Drawing.Point(25, 12)
        Me._UD_RctX.Margin = New System.Windows.Forms.Padding(0)
        Me._UD_RctX.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._UD_RctX.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctX.Name = "_UD_RctX"
        Me._UD_RctX.PaddingZeroLength = 0
        Me._UD_RctX.Preset = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctX.SelectionColor = System.Drawing.Color.RoyalBlue
        Me._UD_RctX.Size = New System.Drawing.Size(63, 21)
        Me._UD_RctX.SubButtonColor = System.Drawing.Color.Gray
        Me._UD_RctX.TabIndex = 3
        Me._UD_RctX.Tag = "0"
        Me._UD_RctX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._UD_RctX.ThousandsSeparator = False
        Me._UD_RctX.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctX.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.NONE_0
        '
        '_UD_RctY
        '
        Me._UD_RctY.AddButtonColor = System.Drawing.Color.Gainsboro
        Me._UD_RctY.AllowKeyInput = True
        Me._UD_RctY.AutoIncrement = True
        Me._UD_RctY.BackColor = System.Drawing.Color.White
        Me._UD_RctY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._UD_RctY.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.ZERO_0
        Me._UD_RctY.DecimalPlaces = 0
        Me._UD_RctY.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._UD_RctY.ForeColor = System.Drawing.SystemColors.WindowText
        Me._UD_RctY.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._UD_RctY.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me._UD_RctY.InputType = OzUD.OzUD.EnumInputType.NumberSimple
        Me._UD_RctY.InsertMode = False
        Me._UD_RctY.IntDate = CType(0, Long)
        Me._UD_RctY.IntTime = CType(0, Long)
        Me._UD_RctY.Location = New System.Drawing.Point(110, 12)
        Me._UD_RctY.Margin = New System.Windows.Forms.Padding(0)
        Me._UD_RctY.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me._UD_RctY.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctY.Name = "_UD_RctY"
        Me._UD_RctY.PaddingZeroLength = 0
        Me._UD_RctY.Preset = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctY.SelectionColor = System.Drawing.Color.RoyalBlue
        Me._UD_RctY.Size = New System.Drawing.Size(63, 21)
        Me._UD_RctY.SubButtonColor = System.Drawing.Color.Gray
        Me._UD_RctY.TabIndex = 4
        Me._UD_RctY.Tag = "0"
        Me._UD_RctY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._UD_RctY.ThousandsSeparator = False
        Me._UD_RctY.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me._UD_RctY.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.NONE_0
        '
        '_L06
        '
        Me._L06.AutoSize = True
        Me._L06.Location = New System.Drawing.Point(10, 17)
        Me._L06.Name = "_L06"
        Me._L06.Size = New System.Drawing.Size(12, 12)
        Me._L06.TabIndex = 74
        Me._L06.Text = "X"
        '
        '_L07
        '
        Me._L07.AutoSize = True
        Me._L07.Location = New System.Drawing.Point(5, 40)
        Me._L07.Name = "_L07"
        Me._L07.Size = New System.Drawing.Size(17, 12)
        Me._L07.TabIndex = 77
        Me._L07.Text = "幅"
        '
        '_L10
        '
        Me._L10.AutoSize = True
        Me._L10.Location = New System.Drawing.Point(94, 17)
        Me._L10.Name = "_L10"
        Me._L10.Size = New System.Drawing.Size(12, 12)
        Me._L10.TabIndex = 75
        Me._L10.Text = "Y"
        '
        '_L11
        '
        Me._L11.AutoSize = True
        Me._L11.Location = New System.Drawing.Point(90, 40)
        Me._L11.Name = "_L11"
        Me._L11.Size = New System.Drawing.Size(17, 12)
        Me._L11.TabIndex = 78
        Me._L11.Text = "高"
        '
        '_PB
        '
        Me._PB.AllowDrop = True
        Me._PB.BackColor = System.Drawing.Color.Black
        Me._PB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PB.Dock = System.Windows.Forms.DockStyle.Fill
        Me._PB.Location = New System.Drawing.Point(0, 0)
        Me._PB.Name = "_PB"
        Me._PB.OzAlignBottom = False
        Me._PB.OzAlignHightCenter = True
        Me._PB.OzAlignLeft = False
        Me._PB.OzAlignRight = False
        Me._PB.OzAlignTop = False
        Me._PB.OzAlignWidthCenter = True
        Me._PB.OzAllowClear = False
        Me._PB.OzAllowCopyClipBoard = False
        Me._PB.OzAllowKeyMove = False
        Me._PB.OzAllowMenu = False
        Me._PB.OzAllowOuterDrag = False
        Me._PB.OzAllowPaste = False
        Me._PB.OzAllowReset = False
        Me._PB.OzAllowSelect = True
        Me._PB.OzAllowWheel = False
        Me._PB.OzAllowZip = False
        Me._PB.OzAlpha = 1.0!
        Me._PB.OzAspectRatio = 0.0!
        Me._PB.OzCommentColor = System.Drawing.Color.Black
        Me._PB.OzCommentFont = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me._PB.OzCommentText = ""
        Me._PB.OzCurrentScale = 100.0!
        Me._PB.OzDisplayRectangle = New System.Drawing.Rectangle(0, 0, 1, 1)
        Me._PB.OzDotLine = True
        Me._PB.OzDragOuter = False
        Me._PB.OzEnableComment = False
        Me._PB.OzEnableTooltip = False
        Me._PB.OzFlipHorizontal = False
        Me._PB.OzFlipVertical = False
        Me._PB.OzGripHandleColor = System.Drawing.Color.Red
        Me._PB.OzImageFile = "*"
        Me._PB.OzInnerFit = False
        Me._PB.OzMaximumHeight = 1
        Me._PB.OzMaximumWidth = 1
        Me._PB.OzMinimumHeight = 0
        Me._PB.OzMinimumWidth = 0
        Me._PB.OzNormalDrop = False
        Me._PB.OzOuterFit = True
        Me._PB.OzRotateLeft = False
        Me._PB.OzRotateRight = False
        Me._PB.OzSelectedRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me._PB.OzSelectedRectangleColor = System.Drawing.Color.Yellow
        Me._PB.OzSelectedRectangleWidth = 1
        Me._PB.OzSrcBitmap = CType(resources.GetObject("_PB.OzSrcBitmap"), System.Drawing.Bitmap)
        Me._PB.Size = New System.Drawing.Size(646, 449)
        Me._PB.TabIndex = 35
        Me._PB.TabStop = False
        '
        '_SC01
        '
        Me._SC01.BackColor = System.Drawing.SystemColors.Control
        Me._SC01.Dock = System.Windows.Forms.DockStyle.Fill
        Me._SC01.Location = New System.Drawing.Point(0, 0)
        Me._SC01.Name = "_SC01"
        '
        '_SC01.Panel1
        '
        Me._SC01.Panel1.Controls.Add(Me._SC02)
        '
        '_SC01.Panel2
        '
        Me._SC01.Panel2.Controls.Add(Me._SC03)
        Me._SC01.Panel2MinSize = 0
        Me._SC01.Size = New System.Drawing.Size(818, 549)
        Me._SC01.SplitterDistance = 168
        Me._SC01.TabIndex = 62
        '
        '_SC02
        '
        Me._SC02.BackColor = System.Drawing.SystemColors.Control
        Me._SC02.Dock = System.Windows.Forms.DockStyle.Fill
        Me._SC02.Location = New System.Drawing.Point(0, 0)
        Me._SC02.Name = "_SC02"
        Me._SC02.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        '_SC02.Panel1
        '
        Me._SC02.Panel1.Controls.Add(Me._DirTV)
        '
        '_SC02.Panel2
        '
        Me._SC02.Panel2.Controls.Add(Me._FileLV)
        Me._SC02.Size = New System.Drawing.Size(168, 549)
        Me._SC02.SplitterDistance = 240
        Me._SC02.TabIndex = 0
        '
        '_SC03
        '
        Me._SC03.BackColor = System.Drawing.SystemColors.Control
        Me._SC03.Dock = System.Windows.Forms.DockStyle.Fill
        Me._SC03.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me._SC03.IsSplitterFixed = True
        Me._SC03.Location = New System.Drawing.Point(0, 0)
        Me._SC03.Name = "_SC03"
        Me._SC03.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        '_SC03.Panel1
        '
        Me._SC03.Panel1.Controls.Add(Me._PB)
        '
        '_SC03.Panel2
        '
        Me._SC03.Panel2.Controls.Add(Me._B_Col)
        Me._SC03.Panel2.Controls.Add(Me._B_End)
        Me._SC03.Panel2.Controls.Add(Me._B_Wrt)
        Me._SC03.Panel2.Controls.Add(Me._ChkB_Furi)
        Me._SC03.Panel2.Controls.Add(Me._ChkB_Yhk)
        Me._SC03.Panel2.Controls.Add(Me._GB_Org)
        Me._SC03.Panel2.Controls.Add(Me._GB_OutSize)
        Me._SC03.Panel2.Controls.Add(Me._GB_OutType)
        Me._SC03.Panel2.Controls.Add(Me._GB_Rect)
        Me._SC03.Size = New System.Drawing.Size(646, 549)
        Me._SC03.SplitterDistance = 449
        Me._SC03.SplitterWidth = 1
        Me._SC03.TabIndex = 36
        '
        '_Sts
        '
        Me._Sts.AutoSize = False
        Me._Sts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StsMsg, Me._StsFile})
        Me._Sts.Location = New System.Drawing.Point(0, 549)
        Me._Sts.Name = "_Sts"
        Me._Sts.Size = New System.Drawing.Size(818, 20)
        Me._Sts.TabIndex = 61
        '
        '_StsMsg
        '
        Me._StsMsg.AutoSize = False
        Me._StsMsg.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StsMsg.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me._StsMsg.Name = "_StsMsg"
        Me._StsMsg.Size = New System.Drawing.Size(300, 15)
        Me._StsMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_StsFile
        '
        Me._StsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._StsFile.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StsFile.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me._StsFile.Name = "_StsFile"
        Me._StsFile.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._StsFile.Size = New System.Drawing.Size(503, 15)
        Me._StsFile.Spring = True
        Me._StsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CancelButton = Me._B_End
        Me.ClientSize = New System.Drawing.Size(818, 569)
        Me.Controls.Add(Me._SC01)
        Me.Controls.Add(Me._Sts)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(600, 550)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OzTrim"
        Me._CMS_Out.ResumeLayout(False)
        Me._CMS_Sel.ResumeLayout(False)
        Me._GB_Org.ResumeLayout(False)
        Me._GB_Org.PerformLayout()
        Me._GB_OutSize.ResumeLayout(False)
        Me._GB_OutSize.PerformLayout()
        Me._GB_OutType.ResumeLayout(False)
        Me._GB_OutType.PerformLayout()
        Me._GB_Rect.ResumeLayout(False)
        Me._GB_Rect.PerformLayout()
        CType(Me._PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me._SC01.Panel1.ResumeLayout(False)
        Me._SC01.Panel2.ResumeLayout(False)
        Me._SC01.ResumeLayout(False)
        Me._SC02.Panel1.ResumeLayout(False)
        Me._SC02.Panel2.ResumeLayout(False)
        Me._SC02.ResumeLayout(False)
        Me._SC03.Panel1.ResumeLayout(False)
        Me._SC03.Panel2.ResumeLayout(False)
        Me._SC03.Panel2.PerformLayout()
        Me._SC03.ResumeLayout(False)
        Me._Sts.ResumeLayout(False)
        Me._Sts.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
