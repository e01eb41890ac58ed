<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pointcreator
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
        Me.VLabel16 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel15 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel14 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel13 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel12 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel11 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel10 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel9 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel8 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel7 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel6 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel5 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel4 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel3 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel2 = New VIBlend.WinForms.Controls.vLabel()
        Me.VLabel1 = New VIBlend.WinForms.Controls.vLabel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.VTrackBar10 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar9 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar8 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar7 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar3 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar6 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar5 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar4 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar2 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.VTrackBar7.SuspendLayout()
        Me.SuspendLayout()
        '
        'VLabel16
        '
        Me.VLabel16.BackColor = System.Drawing.Color.Transparent
        Me.VLabel16.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel16.Ellipsis = False
        Me.VLabel16.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel16.Location = New System.Drawing.Point(639, 308)
        Me.VLabel16.Multiline = True
        Me.VLabel16.Name = "VLabel16"
        Me.VLabel16.Size = New System.Drawing.Size(21, 14)
        Me.VLabel16.TabIndex = 60
        Me.VLabel16.Text = "%"
        Me.VLabel16.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel16.UseMnemonics = True
        Me.VLabel16.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel15
        '
        Me.VLabel15.BackColor = System.Drawing.Color.Transparent
        Me.VLabel15.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel15.Ellipsis = False
        Me.VLabel15.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel15.Location = New System.Drawing.Point(562, 308)
        Me.VLabel15.Multiline = True
        Me.VLabel15.Name = "VLabel15"
        Me.VLabel15.Size = New System.Drawing.Size(21, 14)
        Me.VLabel15.TabIndex = 61
        Me.VLabel15.Text = "%"
        Me.VLabel15.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel15.UseMnemonics = True
        Me.VLabel15.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel14
        '
        Me.VLabel14.BackColor = System.Drawing.Color.Transparent
        Me.VLabel14.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel14.Ellipsis = False
        Me.VLabel14.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel14.Location = New System.Drawing.Point(484, 308)
        Me.VLabel14.Multiline = True
        Me.VLabel14.Name = "VLabel14"
        Me.VLabel14.Size = New System.Drawing.Size(21, 14)
        Me.VLabel14.TabIndex = 58
        Me.VLabel14.Text = "%"
        Me.VLabel14.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel14.UseMnemonics = True
        Me.VLabel14.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel13
        '
        Me.VLabel13.BackColor = System.Drawing.Color.Transparent
        Me.VLabel13.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel13.Ellipsis = False
        Me.VLabel13.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel13.Location = New System.Drawing.Point(407, 308)
        Me.VLabel13.Multiline = True
        Me.VLabel13.Name = "VLabel13"
        Me.VLabel13.Size = New System.Drawing.Size(21, 14)
        Me.VLabel13.TabIndex = 59
        Me.VLabel13.Text = "%"
        Me.VLabel13.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel13.UseMnemonics = True
        Me.VLabel13.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel12
        '
        Me.VLabel12.BackColor = System.Drawing.Color.Transparent
        Me.VLabel12.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel12.Ellipsis = False
        Me.VLabel12.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel12.Location = New System.Drawing.Point(328, 308)
        Me.VLabel12.Multiline = True
        Me.VLabel12.Name = "VLabel12"
        Me.VLabel12.Size = New System.Drawing.Size(21, 14)
        Me.VLabel12.TabIndex = 64
        Me.VLabel12.Text = "%"
        Me.VLabel12.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel12.UseMnemonics = True
        Me.VLabel12.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel11
        '
        Me.VLabel11.BackColor = System.Drawing.Color.Transparent
        Me.VLabel11.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel11.Ellipsis = False
        Me.VLabel11.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel11.Location = New System.Drawing.Point(245, 308)
        Me.VLabel11.Multiline = True
        Me.VLabel11.Name = "VLabel11"
        Me.VLabel11.Size = New System.Drawing.Size(21, 14)
        Me.VLabel11.TabIndex = 65
        Me.VLabel11.Text = "%"
        Me.VLabel11.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel11.UseMnemonics = True
        Me.VLabel11.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel10
        '
        Me.VLabel10.BackColor = System.Drawing.Color.Transparent
        Me.VLabel10.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel10.Ellipsis = False
        Me.VLabel10.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel10.Location = New System.Drawing.Point(165, 307)
        Me.VLabel10.Multiline = True
        Me.VLabel10.Name = "VLabel10"
        Me.VLabel10.Size = New System.Drawing.Size(21, 14)
        Me.VLabel10.TabIndex = 62
        Me.VLabel10.Text = "%"
        Me.VLabel10.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel10.UseMnemonics = True
        Me.VLabel10.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel9
        '
        Me.VLabel9.BackColor = System.Drawing.Color.Transparent
        Me.VLabel9.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel9.Ellipsis = False
        Me.VLabel9.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel9.Location = New System.Drawing.Point(85, 308)
        Me.VLabel9.Multiline = True
        Me.VLabel9.Name = "VLabel9"
        Me.VLabel9.Size = New System.Drawing.Size(21, 14)
        Me.VLabel9.TabIndex = 63
        Me.VLabel9.Text = "%"
        Me.VLabel9.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel9.UseMnemonics = True
        Me.VLabel9.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel8
        '
        Me.VLabel8.BackColor = System.Drawing.Color.Transparent
        Me.VLabel8.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel8.Ellipsis = False
        Me.VLabel8.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel8.Location = New System.Drawing.Point(648, 12)
        Me.VLabel8.Multiline = True
        Me.VLabel8.Name = "VLabel8"
        Me.VLabel8.RotationAngle = 270.0R
        Me.VLabel8.Size = New System.Drawing.Size(16, 201)
        Me.VLabel8.TabIndex = 55
        Me.VLabel8.Text = "Cree XP-E Red 630nm"
        Me.VLabel8.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel8.UseMnemonics = True
        Me.VLabel8.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel7
        '
        Me.VLabel7.BackColor = System.Drawing.Color.Transparent
        Me.VLabel7.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel7.Ellipsis = False
        Me.VLabel7.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel7.Location = New System.Drawing.Point(572, 12)
        Me.VLabel7.Multiline = True
        Me.VLabel7.Name = "VLabel7"
        Me.VLabel7.RotationAngle = 270.0R
        Me.VLabel7.Size = New System.Drawing.Size(17, 165)
        Me.VLabel7.TabIndex = 54
        Me.VLabel7.Text = "Cree Xp-E Green 530nm "
        Me.VLabel7.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel7.UseMnemonics = True
        Me.VLabel7.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel6
        '
        Me.VLabel6.BackColor = System.Drawing.Color.Transparent
        Me.VLabel6.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel6.Ellipsis = False
        Me.VLabel6.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel6.Location = New System.Drawing.Point(493, 12)
        Me.VLabel6.Multiline = True
        Me.VLabel6.Name = "VLabel6"
        Me.VLabel6.RotationAngle = 270.0R
        Me.VLabel6.Size = New System.Drawing.Size(18, 194)
        Me.VLabel6.TabIndex = 53
        Me.VLabel6.Text = "Cree XP-E Red-Orange 610nm "
        Me.VLabel6.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel6.UseMnemonics = True
        Me.VLabel6.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel5
        '
        Me.VLabel5.BackColor = System.Drawing.Color.Transparent
        Me.VLabel5.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel5.Ellipsis = False
        Me.VLabel5.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel5.Location = New System.Drawing.Point(416, 12)
        Me.VLabel5.Multiline = True
        Me.VLabel5.Name = "VLabel5"
        Me.VLabel5.RotationAngle = 270.0R
        Me.VLabel5.Size = New System.Drawing.Size(26, 106)
        Me.VLabel5.TabIndex = 52
        Me.VLabel5.Text = "UV-A 400 / 420nm"
        Me.VLabel5.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel5.UseMnemonics = True
        Me.VLabel5.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel4
        '
        Me.VLabel4.BackColor = System.Drawing.Color.Transparent
        Me.VLabel4.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel4.Ellipsis = False
        Me.VLabel4.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel4.Location = New System.Drawing.Point(337, 12)
        Me.VLabel4.Multiline = True
        Me.VLabel4.Name = "VLabel4"
        Me.VLabel4.RotationAngle = 270.0R
        Me.VLabel4.Size = New System.Drawing.Size(33, 125)
        Me.VLabel4.TabIndex = 51
        Me.VLabel4.Text = "Cree XP-E 475nm"
        Me.VLabel4.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel4.UseMnemonics = True
        Me.VLabel4.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel3
        '
        Me.VLabel3.BackColor = System.Drawing.Color.Transparent
        Me.VLabel3.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel3.Ellipsis = False
        Me.VLabel3.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel3.Location = New System.Drawing.Point(255, 12)
        Me.VLabel3.Multiline = True
        Me.VLabel3.Name = "VLabel3"
        Me.VLabel3.RotationAngle = 270.0R
        Me.VLabel3.Size = New System.Drawing.Size(23, 154)
        Me.VLabel3.TabIndex = 50
        Me.VLabel3.Text = "Cree XT-E 450nm"
        Me.VLabel3.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel3.UseMnemonics = True
        Me.VLabel3.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel2
        '
        Me.VLabel2.BackColor = System.Drawing.Color.Transparent
        Me.VLabel2.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel2.Ellipsis = False
        Me.VLabel2.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel2.Location = New System.Drawing.Point(175, 12)
        Me.VLabel2.Multiline = True
        Me.VLabel2.Name = "VLabel2"
        Me.VLabel2.RotationAngle = 270.0R
        Me.VLabel2.Size = New System.Drawing.Size(26, 251)
        Me.VLabel2.TabIndex = 49
        Me.VLabel2.Text = "Cree XT-E 465nm"
        Me.VLabel2.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel2.UseMnemonics = True
        Me.VLabel2.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VLabel1
        '
        Me.VLabel1.BackColor = System.Drawing.Color.Transparent
        Me.VLabel1.DisplayStyle = VIBlend.WinForms.Controls.LabelItemStyle.TextOnly
        Me.VLabel1.Ellipsis = False
        Me.VLabel1.ImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel1.Location = New System.Drawing.Point(95, 12)
        Me.VLabel1.Multiline = True
        Me.VLabel1.Name = "VLabel1"
        Me.VLabel1.RotationAngle = 270.0R
        Me.VLabel1.Size = New System.Drawing.Size(22, 229)
        Me.VLabel1.TabIndex = 48
        Me.VLabel1.Text = "Cree XM-L Cool White / Neutral White"
        Me.VLabel1.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.VLabel1.UseMnemonics = True
        Me.VLabel1.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(216, 307)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 47
        Me.Label43.Text = "0"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(136, 308)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 46
        Me.Label40.Text = "0"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(59, 308)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 45
        Me.Label38.Text = "0"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(298, 307)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 44
        Me.Label37.Text = "0"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(377, 308)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "0"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(454, 308)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "0"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(533, 307)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "0"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(609, 308)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VTrackBar10
        '
        Me.VTrackBar10.BackColor = System.Drawing.Color.Cyan
        Me.VTrackBar10.Location = New System.Drawing.Point(301, 12)
        Me.VTrackBar10.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar10.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar10.Name = "VTrackBar10"
        Me.VTrackBar10.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar10.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar10.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar10.RoundedCornersRadius = 5
        Me.VTrackBar10.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar10.TabIndex = 37
        Me.VTrackBar10.Text = "VTrackBar10"
        Me.VTrackBar10.Value = 0
        Me.VTrackBar10.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar9
        '
        Me.VTrackBar9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VTrackBar9.Location = New System.Drawing.Point(457, 12)
        Me.VTrackBar9.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar9.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar9.Name = "VTrackBar9"
        Me.VTrackBar9.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar9.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar9.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar9.RoundedCornersRadius = 5
        Me.VTrackBar9.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar9.TabIndex = 36
        Me.VTrackBar9.Text = "VTrackBar9"
        Me.VTrackBar9.Value = 0
        Me.VTrackBar9.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar8
        '
        Me.VTrackBar8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VTrackBar8.Location = New System.Drawing.Point(219, 12)
        Me.VTrackBar8.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar8.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar8.Name = "VTrackBar8"
        Me.VTrackBar8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar8.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar8.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar8.RoundedCornersRadius = 5
        Me.VTrackBar8.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar8.TabIndex = 35
        Me.VTrackBar8.Text = "VTrackBar8"
        Me.VTrackBar8.Value = 0
        Me.VTrackBar8.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar7
        '
        Me.VTrackBar7.BackColor = System.Drawing.Color.Blue
        Me.VTrackBar7.Controls.Add(Me.VTrackBar3)
        Me.VTrackBar7.Location = New System.Drawing.Point(139, 12)
        Me.VTrackBar7.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar7.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar7.Name = "VTrackBar7"
        Me.VTrackBar7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar7.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar7.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar7.RoundedCornersRadius = 5
        Me.VTrackBar7.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar7.TabIndex = 34
        Me.VTrackBar7.Text = "VTrackBar7"
        Me.VTrackBar7.Value = 0
        Me.VTrackBar7.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar3
        '
        Me.VTrackBar3.BackColor = System.Drawing.Color.Transparent
        Me.VTrackBar3.Location = New System.Drawing.Point(219, 29)
        Me.VTrackBar3.Name = "VTrackBar3"
        Me.VTrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar3.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar3.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar3.Size = New System.Drawing.Size(289, 25)
        Me.VTrackBar3.TabIndex = 1
        Me.VTrackBar3.Text = "VTrackBar3"
        Me.VTrackBar3.Value = 0
        Me.VTrackBar3.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar6
        '
        Me.VTrackBar6.BackColor = System.Drawing.Color.Red
        Me.VTrackBar6.Location = New System.Drawing.Point(612, 12)
        Me.VTrackBar6.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar6.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar6.Name = "VTrackBar6"
        Me.VTrackBar6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar6.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar6.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar6.RoundedCornersRadius = 5
        Me.VTrackBar6.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar6.TabIndex = 33
        Me.VTrackBar6.Text = "VTrackBar6"
        Me.VTrackBar6.Value = 0
        Me.VTrackBar6.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar5
        '
        Me.VTrackBar5.BackColor = System.Drawing.Color.BlueViolet
        Me.VTrackBar5.Location = New System.Drawing.Point(380, 12)
        Me.VTrackBar5.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar5.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar5.Name = "VTrackBar5"
        Me.VTrackBar5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar5.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar5.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar5.RoundedCornersRadius = 5
        Me.VTrackBar5.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar5.TabIndex = 32
        Me.VTrackBar5.Text = "VTrackBar5"
        Me.VTrackBar5.Value = 0
        Me.VTrackBar5.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar4
        '
        Me.VTrackBar4.BackColor = System.Drawing.Color.Lime
        Me.VTrackBar4.Location = New System.Drawing.Point(536, 12)
        Me.VTrackBar4.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar4.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar4.Name = "VTrackBar4"
        Me.VTrackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar4.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar4.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar4.RoundedCornersRadius = 5
        Me.VTrackBar4.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar4.TabIndex = 31
        Me.VTrackBar4.Text = "VTrackBar4"
        Me.VTrackBar4.Value = 0
        Me.VTrackBar4.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'VTrackBar2
        '
        Me.VTrackBar2.BackColor = System.Drawing.Color.White
        Me.VTrackBar2.Location = New System.Drawing.Point(59, 12)
        Me.VTrackBar2.MaximumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar2.MinimumSize = New System.Drawing.Size(30, 290)
        Me.VTrackBar2.Name = "VTrackBar2"
        Me.VTrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VTrackBar2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VTrackBar2.RoundedCornersMask = CType(15, Byte)
        Me.VTrackBar2.RoundedCornersMaskThumb = CType(15, Byte)
        Me.VTrackBar2.RoundedCornersRadius = 5
        Me.VTrackBar2.Size = New System.Drawing.Size(30, 290)
        Me.VTrackBar2.TabIndex = 30
        Me.VTrackBar2.Text = "VTrackBar2"
        Me.VTrackBar2.Value = 0
        Me.VTrackBar2.VIBlendTheme = VIBlend.Utilities.VIBLEND_THEME.OFFICESILVER
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(93, 362)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 66
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pointcreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 429)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.VLabel16)
        Me.Controls.Add(Me.VLabel15)
        Me.Controls.Add(Me.VLabel14)
        Me.Controls.Add(Me.VLabel13)
        Me.Controls.Add(Me.VLabel12)
        Me.Controls.Add(Me.VLabel11)
        Me.Controls.Add(Me.VLabel10)
        Me.Controls.Add(Me.VLabel9)
        Me.Controls.Add(Me.VLabel8)
        Me.Controls.Add(Me.VLabel7)
        Me.Controls.Add(Me.VLabel6)
        Me.Controls.Add(Me.VLabel5)
        Me.Controls.Add(Me.VLabel4)
        Me.Controls.Add(Me.VLabel3)
        Me.Controls.Add(Me.VLabel2)
        Me.Controls.Add(Me.VLabel1)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.VTrackBar10)
        Me.Controls.Add(Me.VTrackBar9)
        Me.Controls.Add(Me.VTrackBar8)
        Me.Controls.Add(Me.VTrackBar7)
        Me.Controls.Add(Me.VTrackBar6)
        Me.Controls.Add(Me.VTrackBar5)
        Me.Controls.Add(Me.VTrackBar4)
        Me.Controls.Add(Me.VTrackBar2)
        Me.Name = "pointcreator"
        Me.Text = "Time Point Creator/Colour configurator"
        Me.VTrackBar7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VLabel16 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel15 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel14 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel13 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel12 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel11 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel10 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel9 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel8 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel7 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel6 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel5 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel4 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel3 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel2 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel1 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VTrackBar10 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar9 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar8 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar7 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar3 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar6 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar5 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar4 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar2 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
