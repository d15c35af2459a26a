' Lets the user choose a digital I/O device before the main form starts the driver. On load it
' queries device indices 0 through 16 and lists only entries whose reported type code is 6,
' showing the name and the product. The select button copies the chosen name into
' frmCM_64.DeviceName, which the main form then passes to DioInit.
Partial Public Class DeviceListDialog
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DeviceListDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim deviceIndex As Short
        Dim productName As String
        Dim deviceType As Integer
        Dim errCode As Integer
        Dim listitem As ListViewItem

        deviceType = 0

        ' DioQueryDeviceName fills productName; it is then passed to DioGetDeviceInfo and shown in the
        ' second column.
        productName = New String(" "c, 256)

        DeviceListView.FullRowSelect = True

        ' The loop makes 17 queries and stops at the first failing query or info call, so devices
        ' after a gap are not listed; the row text is read from frmCM_64.DeviceName after each
        ' query.
        For deviceIndex = 0 To 16
            errCode = DioQueryDeviceName(deviceIndex, frmCM_64.DeviceName, productName)
            If errCode <> DIO_ERR_SUCCESS Then
                Exit For
            End If

            errCode = DioGetDeviceInfo(productName, 0, deviceType, 0, 0)
            If errCode <> DIO_ERR_SUCCESS Then
                Exit For
            End If

            ' Entries whose type code is not 6 are skipped, though the loop still goes on to the
            ' next index.
            If deviceType = 6 Then
                listitem = DeviceListView.Items.Add(frmCM_64.DeviceName)
                listitem.SubItems.Add(productName)
            End If
        Next deviceIndex

        ' Preselecting the first row lets a single Select click succeed; an empty list leaves
        ' nothing selected.
        If DeviceListView.Items.Count <> 0 Then
            DeviceListView.Items(0).Selected = True
        End If

    End Sub

    Private Sub SelectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButton.Click
        Dim items As ListView.SelectedListViewItemCollection
        Dim item As ListViewItem

        items = DeviceListView.SelectedItems()

        ' Exactly one row must be selected; otherwise the message is shown and the dialog stays
        ' open.
        If items.Count = 1 Then
            item = items(0)
            'Store deviceName in the shared variable:frmCM_64.deviceName 
            frmCM_64.DeviceName = item.Text
        Else
            MsgBox("The device has not been selected.")
            Return
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' This ends the whole application, not just the dialog.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Application.Exit()
    End Sub

End Class
