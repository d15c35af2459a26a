<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceListDialog
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DeviceListView = New System.Windows.Forms.ListView()
        Me.ColumnDeviceName = New System.Windows.Forms.ColumnHeader()
        Me.ColumnProductName = New System.Windows.Forms.ColumnHeader()
        Me.SelectButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DeviceListView
        '
        Me.DeviceListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnDeviceName, Me.ColumnProductName})
        Me.DeviceListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DeviceListView.Location = New System.Drawing.Point(12, 14)
        Me.DeviceListView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DeviceListView.MultiSelect = False
        Me.DeviceListView.Name = "DeviceListView"
        Me.DeviceListView.Size = New System.Drawing.Size(296, 148)
        Me.DeviceListView.TabIndex = 1
        Me.DeviceListView.UseCompatibleStateImageBehavior = False
        Me.DeviceListView.View = System.Windows.Forms.View.Details
        '
        'ColumnDeviceName
        '
        Me.ColumnDeviceName.Text = "DeviceName"
        Me.ColumnDeviceName.Width = 95
        '
        'ColumnProductName
        '
        Me.ColumnProductName.Text = "ProductName"
        Me.ColumnProductName.Width = 195
        '
        'SelectButton
        '
        Me.SelectButton.Location = New System.Drawing.Point(137, 173)
        Me.SelectButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(78, 23)
        Me.SelectButton.TabIndex = 2
        Me.SelectButton.Text = "Select"
        Me.SelectButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(223, 173)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(78, 23)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'DeviceListDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 206)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.SelectButton)
        Me.Controls.Add(Me.DeviceListView)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceListDialog"
        Me.ShowInTaskbar = False
        Me.Text = "Device List (Demo device only)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DeviceListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnDeviceName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnProductName As System.Windows.Forms.ColumnHeader
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button

End Class
