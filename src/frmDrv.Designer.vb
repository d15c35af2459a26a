<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Friend Class frmDrv
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdDrvNameCancel As System.Windows.Forms.Button
    Public WithEvents cmdDrvNameOK As System.Windows.Forms.Button
    Public WithEvents txtDrvName As System.Windows.Forms.TextBox
	Public WithEvents lblDrvNameSet As System.Windows.Forms.Label
	Public WithEvents lblDrvName As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDrv))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdDrvNameCancel = New System.Windows.Forms.Button()
        Me.cmdDrvNameOK = New System.Windows.Forms.Button()
        Me.txtDrvName = New System.Windows.Forms.TextBox()
        Me.lblDrvNameSet = New System.Windows.Forms.Label()
        Me.lblDrvName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmDrv
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "デバイス名の設定"
        Me.ClientSize = New System.Drawing.Size(238, 111)
        Me.Location = New System.Drawing.Point(257, 149)
        Me.ControlBox = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = false
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmDrv"
        Me.cmdDrvNameCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDrvNameCancel.Text = "Cancel"
        Me.cmdDrvNameCancel.Size = New System.Drawing.Size(71, 22)
        Me.cmdDrvNameCancel.Location = New System.Drawing.Point(154, 76)
        Me.cmdDrvNameCancel.TabIndex = 1
        Me.cmdDrvNameCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDrvNameCancel.CausesValidation = True
        Me.cmdDrvNameCancel.Enabled = True
        Me.cmdDrvNameCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDrvNameCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDrvNameCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDrvNameCancel.TabStop = True
        Me.cmdDrvNameCancel.Name = "cmdDrvNameCancel"
        Me.cmdDrvNameOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDrvNameOK.Text = "OK"
        Me.cmdDrvNameOK.Size = New System.Drawing.Size(71, 22)
        Me.cmdDrvNameOK.Location = New System.Drawing.Point(77, 77)
        Me.cmdDrvNameOK.TabIndex = 0
        Me.cmdDrvNameOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDrvNameOK.CausesValidation = True
        Me.cmdDrvNameOK.Enabled = True
        Me.cmdDrvNameOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDrvNameOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDrvNameOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDrvNameOK.TabStop = True
        Me.cmdDrvNameOK.Name = "cmdDrvNameOK"
        Me.txtDrvName.AutoSize = False
        Me.txtDrvName.Size = New System.Drawing.Size(71, 18)
        Me.txtDrvName.Location = New System.Drawing.Point(112, 16)
        Me.txtDrvName.TabIndex = 2
        Me.txtDrvName.Text = "DIO000"
        Me.txtDrvName.AcceptsReturn = True
        Me.txtDrvName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDrvName.BackColor = System.Drawing.SystemColors.Window
        Me.txtDrvName.CausesValidation = True
        Me.txtDrvName.Enabled = True
        Me.txtDrvName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDrvName.HideSelection = True
        Me.txtDrvName.ReadOnly = False
        Me.txtDrvName.MaxLength = 0
        Me.txtDrvName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDrvName.MultiLine = False
        Me.txtDrvName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDrvName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDrvName.TabStop = True
        Me.txtDrvName.Visible = True
        Me.txtDrvName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDrvName.Name = "txtDrvName"
        Me.lblDrvNameSet.Text = "デモボードのデバイス名を設定して下さい"
        Me.lblDrvNameSet.Size = New System.Drawing.Size(211, 15)
        Me.lblDrvNameSet.Location = New System.Drawing.Point(14, 49)
        Me.lblDrvNameSet.TabIndex = 4
        Me.lblDrvNameSet.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDrvNameSet.BackColor = System.Drawing.SystemColors.Control
        Me.lblDrvNameSet.Enabled = True
        Me.lblDrvNameSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDrvNameSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDrvNameSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDrvNameSet.UseMnemonic = True
        Me.lblDrvNameSet.Visible = True
        Me.lblDrvNameSet.AutoSize = False
        Me.lblDrvNameSet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDrvNameSet.Name = "lblDrvNameSet"
        Me.lblDrvName.Text = "デバイス名"
        Me.lblDrvName.Size = New System.Drawing.Size(96, 15)
        Me.lblDrvName.Location = New System.Drawing.Point(14, 20)
        Me.lblDrvName.TabIndex = 3
        Me.lblDrvName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDrvName.BackColor = System.Drawing.SystemColors.Control
        Me.lblDrvName.Enabled = True
        Me.lblDrvName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDrvName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDrvName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDrvName.UseMnemonic = True
        Me.lblDrvName.Visible = True
        Me.lblDrvName.AutoSize = False
        Me.lblDrvName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDrvName.Name = "lblDrvName"
        Me.Controls.Add(cmdDrvNameCancel)
        Me.Controls.Add(cmdDrvNameOK)
        Me.Controls.Add(txtDrvName)
        Me.Controls.Add(lblDrvNameSet)
        Me.Controls.Add(lblDrvName)
        Me.ResumeLayout(false)
        Me.PerformLayout
    End Sub
End Class
