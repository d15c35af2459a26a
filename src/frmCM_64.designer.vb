Partial Class frmCM_64
    Inherits System.Windows.Forms.Form
#Region "Windows Form-Designer"
    Public WithEvents _lblChanel_42 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_41 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_40 As System.Windows.Forms.Label
    Public WithEvents _fraGroup_5 As System.Windows.Forms.GroupBox
    Public WithEvents _imgLamp_32 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_32 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_33 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_34 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_35 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_36 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_37 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_38 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_39 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_33 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_34 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_35 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_36 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_37 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_38 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_39 As System.Windows.Forms.PictureBox
    Public WithEvents _lblChanel_39 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_38 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_37 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_36 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_35 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_34 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_33 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_32 As System.Windows.Forms.Label
    Public WithEvents _fraGroup_4 As System.Windows.Forms.GroupBox
    Public WithEvents _imgLamp_24 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_24 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_25 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_26 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_27 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_28 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_29 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_30 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_31 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_25 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_26 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_27 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_28 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_29 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_30 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_31 As System.Windows.Forms.PictureBox
    Public WithEvents _lblChanel_31 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_30 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_29 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_28 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_27 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_26 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_25 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_24 As System.Windows.Forms.Label
    Public WithEvents _fraGroup_3 As System.Windows.Forms.GroupBox
    Public WithEvents _imgLamp_16 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_16 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_17 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_18 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_19 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_20 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_21 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_22 As System.Windows.Forms.PictureBox
    Public WithEvents _imgLamp_23 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_17 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_18 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_19 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_20 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_21 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_22 As System.Windows.Forms.PictureBox
    Public WithEvents _imgSW_23 As System.Windows.Forms.PictureBox
    Public WithEvents _lblChanel_23 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_22 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_21 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_20 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_19 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_18 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_17 As System.Windows.Forms.Label
    Public WithEvents _lblChanel_16 As System.Windows.Forms.Label
    Public WithEvents _fraGroup_2 As System.Windows.Forms.GroupBox
    Public WithEvents mnuDrv As System.Windows.Forms.ToolStripMenuItem
#End Region

    'The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCM_64))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrOn = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDrv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.picSwOn = New System.Windows.Forms.PictureBox()
        Me.picSwOff = New System.Windows.Forms.PictureBox()
        Me.picLampOn = New System.Windows.Forms.PictureBox()
        Me.picLampOff = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fraGroup = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray()
        Me.imgLamp = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray()
        Me.imgSW = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray()
        Me.lblChanel = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray()
        Me.lblOff = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray()
        Me.lblOn = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray()
        Me.SuspendLayout()
        '
        'tmrOn
        '
        Me.tmrOn.Enabled = False
        Me.tmrOn.Interval = 100
        '
        'MainMenu1
        '
        Me.mnuFile.Text = "ファイル"
        Me.mnuDrv.Text = "デバイス名の設定"
        Me.mnuExit.Text = "終了"
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDrv, Me.mnuExit})
        Me.MainMenu1.Items.Add(Me.mnuFile)
        '
        'picSwOn, picSwOff, picLampOn, picLampOff: hidden, they hold the images
        '
        Me.picSwOn.Image = CType(resources.GetObject("picSwOn.Image"), System.Drawing.Image)
        Me.picSwOff.Image = CType(resources.GetObject("picSwOff.Image"), System.Drawing.Image)
        Me.picLampOn.Image = CType(resources.GetObject("picLampOn.Image"), System.Drawing.Image)
        Me.picLampOff.Image = CType(resources.GetObject("picLampOff.Image"), System.Drawing.Image)
        Me.picSwOn.Visible = False
        Me.picSwOff.Visible = False
        Me.picLampOn.Visible = False
        Me.picLampOff.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 404)
        Me.Label1.Size = New System.Drawing.Size(464, 14)
        '
        'fraGroup, lblOn, lblOff: four rows of two groups; channel n in group n \ 8
        '
        AddGroup(0, _fraGroup_0)
        AddGroup(1, _fraGroup_1)
        AddGroup(2, _fraGroup_2)
        AddGroup(3, _fraGroup_3)
        AddGroup(4, _fraGroup_4)
        AddGroup(5, _fraGroup_5)
        AddGroup(6, _fraGroup_6)
        AddGroup(7, _fraGroup_7)
        AddRow(0, _lblOn_0, _lblOff_0)
        AddRow(1, _lblOn_1, _lblOff_1)
        AddRow(2, _lblOn_2, _lblOff_2)
        AddRow(3, _lblOn_3, _lblOff_3)
        AddChannel(0, _imgSW_0, _imgLamp_0, _lblChanel_0)
        AddChannel(1, _imgSW_1, _imgLamp_1, _lblChanel_1)
        AddChannel(2, _imgSW_2, _imgLamp_2, _lblChanel_2)
        AddChannel(3, _imgSW_3, _imgLamp_3, _lblChanel_3)
        AddChannel(4, _imgSW_4, _imgLamp_4, _lblChanel_4)
        AddChannel(5, _imgSW_5, _imgLamp_5, _lblChanel_5)
        AddChannel(6, _imgSW_6, _imgLamp_6, _lblChanel_6)
        AddChannel(7, _imgSW_7, _imgLamp_7, _lblChanel_7)
        AddChannel(8, _imgSW_8, _imgLamp_8, _lblChanel_8)
        AddChannel(9, _imgSW_9, _imgLamp_9, _lblChanel_9)
        AddChannel(10, _imgSW_10, _imgLamp_10, _lblChanel_10)
        AddChannel(11, _imgSW_11, _imgLamp_11, _lblChanel_11)
        AddChannel(12, _imgSW_12, _imgLamp_12, _lblChanel_12)
        AddChannel(13, _imgSW_13, _imgLamp_13, _lblChanel_13)
        AddChannel(14, _imgSW_14, _imgLamp_14, _lblChanel_14)
        AddChannel(15, _imgSW_15, _imgLamp_15, _lblChanel_15)
        AddChannel(16, _imgSW_16, _imgLamp_16, _lblChanel_16)
        AddChannel(17, _imgSW_17, _imgLamp_17, _lblChanel_17)
        AddChannel(18, _imgSW_18, _imgLamp_18, _lblChanel_18)
        AddChannel(19, _imgSW_19, _imgLamp_19, _lblChanel_19)
        AddChannel(20, _imgSW_20, _imgLamp_20, _lblChanel_20)
        AddChannel(21, _imgSW_21, _imgLamp_21, _lblChanel_21)
        AddChannel(22, _imgSW_22, _imgLamp_22, _lblChanel_22)
        AddChannel(23, _imgSW_23, _imgLamp_23, _lblChanel_23)
        AddChannel(24, _imgSW_24, _imgLamp_24, _lblChanel_24)
        AddChannel(25, _imgSW_25, _imgLamp_25, _lblChanel_25)
        AddChannel(26, _imgSW_26, _imgLamp_26, _lblChanel_26)
        AddChannel(27, _imgSW_27, _imgLamp_27, _lblChanel_27)
        AddChannel(28, _imgSW_28, _imgLamp_28, _lblChanel_28)
        AddChannel(29, _imgSW_29, _imgLamp_29, _lblChanel_29)
        AddChannel(30, _imgSW_30, _imgLamp_30, _lblChanel_30)
        AddChannel(31, _imgSW_31, _imgLamp_31, _lblChanel_31)
        AddChannel(32, _imgSW_32, _imgLamp_32, _lblChanel_32)
        AddChannel(33, _imgSW_33, _imgLamp_33, _lblChanel_33)
        AddChannel(34, _imgSW_34, _imgLamp_34, _lblChanel_34)
        AddChannel(35, _imgSW_35, _imgLamp_35, _lblChanel_35)
        AddChannel(36, _imgSW_36, _imgLamp_36, _lblChanel_36)
        AddChannel(37, _imgSW_37, _imgLamp_37, _lblChanel_37)
        AddChannel(38, _imgSW_38, _imgLamp_38, _lblChanel_38)
        AddChannel(39, _imgSW_39, _imgLamp_39, _lblChanel_39)
        AddChannel(40, _imgSW_40, _imgLamp_40, _lblChanel_40)
        AddChannel(41, _imgSW_41, _imgLamp_41, _lblChanel_41)
        AddChannel(42, _imgSW_42, _imgLamp_42, _lblChanel_42)
        AddChannel(43, _imgSW_43, _imgLamp_43, _lblChanel_43)
        AddChannel(44, _imgSW_44, _imgLamp_44, _lblChanel_44)
        AddChannel(45, _imgSW_45, _imgLamp_45, _lblChanel_45)
        AddChannel(46, _imgSW_46, _imgLamp_46, _lblChanel_46)
        AddChannel(47, _imgSW_47, _imgLamp_47, _lblChanel_47)
        AddChannel(48, _imgSW_48, _imgLamp_48, _lblChanel_48)
        AddChannel(49, _imgSW_49, _imgLamp_49, _lblChanel_49)
        AddChannel(50, _imgSW_50, _imgLamp_50, _lblChanel_50)
        AddChannel(51, _imgSW_51, _imgLamp_51, _lblChanel_51)
        AddChannel(52, _imgSW_52, _imgLamp_52, _lblChanel_52)
        AddChannel(53, _imgSW_53, _imgLamp_53, _lblChanel_53)
        AddChannel(54, _imgSW_54, _imgLamp_54, _lblChanel_54)
        AddChannel(55, _imgSW_55, _imgLamp_55, _lblChanel_55)
        AddChannel(56, _imgSW_56, _imgLamp_56, _lblChanel_56)
        AddChannel(57, _imgSW_57, _imgLamp_57, _lblChanel_57)
        AddChannel(58, _imgSW_58, _imgLamp_58, _lblChanel_58)
        AddChannel(59, _imgSW_59, _imgLamp_59, _lblChanel_59)
        AddChannel(60, _imgSW_60, _imgLamp_60, _lblChanel_60)
        AddChannel(61, _imgSW_61, _imgLamp_61, _lblChanel_61)
        AddChannel(62, _imgSW_62, _imgLamp_62, _lblChanel_62)
        AddChannel(63, _imgSW_63, _imgLamp_63, _lblChanel_63)
        '
        'frmCM_64
        '
        Me.ClientSize = New System.Drawing.Size(480, 424)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.picSwOn, Me.picSwOff, Me.picLampOn, Me.picLampOff, Me.Label1, Me.MainMenu1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MainMenu1
        Me.MaximizeBox = False
        Me.Name = "frmCM_64"
        Me.Text = "Software Check Mate for DIO(WDM)"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub AddGroup(ByVal index As Short, ByRef group As System.Windows.Forms.GroupBox)
        group = New System.Windows.Forms.GroupBox()
        group.Location = New System.Drawing.Point(40 + (index Mod 2) * 216, 32 + (index \ 2) * 92)
        group.Size = New System.Drawing.Size(208, 84)
        Me.Controls.Add(group)
        fraGroup.SetIndex(group, index)
    End Sub

    Private Sub AddRow(ByVal index As Short, ByRef labelOn As System.Windows.Forms.Label, ByRef labelOff As System.Windows.Forms.Label)
        labelOn = New System.Windows.Forms.Label()
        labelOn.Text = "ON"
        labelOn.Location = New System.Drawing.Point(4, 84 + index * 92)
        labelOn.Size = New System.Drawing.Size(34, 14)
        labelOff = New System.Windows.Forms.Label()
        labelOff.Text = "OFF"
        labelOff.Location = New System.Drawing.Point(4, 100 + index * 92)
        labelOff.Size = New System.Drawing.Size(34, 14)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {labelOn, labelOff})
        lblOn.SetIndex(labelOn, index)
        lblOff.SetIndex(labelOff, index)
    End Sub

    Private Sub AddChannel(ByVal index As Short, ByRef switch As System.Windows.Forms.PictureBox, ByRef lamp As System.Windows.Forms.PictureBox, ByRef label As System.Windows.Forms.Label)
        Dim x As Integer = 8 + (index Mod 8) * 24
        label = New System.Windows.Forms.Label()
        label.Text = CStr(index)
        label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        label.Location = New System.Drawing.Point(x, 14)
        label.Size = New System.Drawing.Size(24, 14)
        lamp = New System.Windows.Forms.PictureBox()
        lamp.Location = New System.Drawing.Point(x + 4, 30)
        lamp.Size = New System.Drawing.Size(16, 16)
        switch = New System.Windows.Forms.PictureBox()
        switch.Location = New System.Drawing.Point(x + 4, 50)
        switch.Size = New System.Drawing.Size(16, 30)
        fraGroup(index \ 8).Controls.AddRange(New System.Windows.Forms.Control() {label, lamp, switch})
        lblChanel.SetIndex(label, index)
        imgLamp.SetIndex(lamp, index)
        imgSW.SetIndex(switch, index)
    End Sub
End Class
