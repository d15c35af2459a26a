Imports System.Reflection
Imports CM64

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's own forms in this process, on a copy of stubs/devices, with an English locale.
Public Class CM64Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own randomly named folder under the temp path, so a test that changes a
    ''' device file through DioSetDemoBit or File.WriteAllLines never alters the files another test
    ''' reads.
    ''' </summary>
    Private ReadOnly devices As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(devices)
        ' Dio reads DIO_DEVICES on every call, so setting it after the copy still sends all device
        ' access in this process to these copies.
        For Each device As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices"))
            File.Copy(device, Path.Combine(devices, Path.GetFileName(device)))
        Next
        Environment.SetEnvironmentVariable("DIO_DEVICES", devices)
        ' LC_ALL is cleared because it would take precedence over LANG;
        ' CaptionsFollowTheUsersLanguage sets LANG again before it starts a form.
        Environment.SetEnvironmentVariable("LC_ALL", Nothing)
        Environment.SetEnvironmentVariable("LANG", "C")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Assigning Nothing to a My.Forms entry disposes that default instance, so the next test
        ' gets new forms rather than closed or hidden ones.
        Forms.frmDrv = Nothing
        Forms.frmCM_64 = Nothing
        Forms.DeviceListDialog = Nothing
        Directory.Delete(devices, True)
    End Sub

    Private Shared ReadOnly Property Forms As Global.CM64.My.MyProject.MyForms
        Get
            Return Global.CM64.My.MyProject.Forms
        End Get
    End Property

    ' Runs action once form shows, from within the modal loop that shows it.
    Private Shared Sub WhenShown(ByVal form As Form, ByVal action As Action)
        ' A Forms timer ticks on the UI thread through the message loop, so it also fires inside a
        ' modal loop; polling every 50 ms runs action only once the form is up, and disposing
        ' first keeps a later tick from running it again.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   If form.Visible Then
                                       timer.Dispose()
                                       action()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ' Opens the main window as the program does, selecting the preselected first device.
    Private Shared Function Start() As frmCM_64
        ' The click is queued before Show because frmCM_64's Load blocks in
        ' DeviceListDialog.ShowDialog; pressing Select lets Load go on to DioInit and the first
        ' tick.
        WhenShown(Forms.DeviceListDialog, Sub() Forms.DeviceListDialog.SelectButton.PerformClick())
        Forms.frmCM_64.Show()
        Return Forms.frmCM_64
    End Function

    ' Runs the program as its start does; False where it has not ended within ten seconds.
    Private Shared Function RunProgram() As Boolean
        Dim ended As Boolean = True
        ' If the program never quits, the guard ends the message loop after ten seconds and marks
        ' the run as not ended, so the test fails instead of hanging.
        Dim guard As New Timer With {.Interval = 10000, .Enabled = True}
        AddHandler guard.Tick, Sub()
                                   ended = False
                                   Application.ExitThread()
                               End Sub
        ' Run returns only when the program's message loop ends, so every UI step must already be
        ' queued through WhenShown.
        Global.CM64.My.MyProject.Application.Run(New String() {})
        guard.Dispose()
        Return ended
    End Function

    Private Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        ' Messages keep being dispatched for the whole time so frmCM_64's timer can tick; sleeping
        ' 10 ms between DoEvents calls avoids a busy loop.
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Function DeviceLine(ByVal name As String, ByVal line As Integer) As String
        Return File.ReadAllLines(Path.Combine(devices, name))(line)
    End Function

    <Fact>
    Public Sub StartListsOnlyTheDemoDevicesAndExitEndsTheProgram()
        Dim rows As New List(Of String)
        Dim selected As Integer = -1
        WhenShown(Forms.DeviceListDialog, Sub()
                                              For Each item As ListViewItem In Forms.DeviceListDialog.DeviceListView.Items
                                                  rows.Add(item.Text & " " & item.SubItems(1).Text)
                                              Next
                                              selected = Forms.DeviceListDialog.DeviceListView.SelectedIndices(0)
                                              Forms.DeviceListDialog.ExitButton.PerformClick()
                                          End Sub)
        ' RunProgram returning True checks that pressing Exit in the dialog ended the program
        ' within ten seconds.
        Assert.True(RunProgram())
        Assert.Equal({"DIO000 DEMO-DIO64 Check Board A", "DIO001 DEMO-DIO64 Check Board B"}, rows)
        Assert.Equal(0, selected)
    End Sub

    <Fact>
    Public Sub SelectOpensTheWindowOnTheDeviceWithLampsAndSwitchesDrawn()
        Dim form As frmCM_64 = Start()
        Assert.EndsWith(">> DIO000", form.Text)
        ' These expectations rest on the DIO000 copy: output bits 0 and 63 are 1, output bit 1 is
        ' 0, and input bit 0 is 0.
        Assert.Same(form.picLampOn.Image, form.imgLamp(0).Image)
        Assert.Same(form.picLampOff.Image, form.imgLamp(1).Image)
        Assert.Same(form.picLampOn.Image, form.imgLamp(63).Image)
        Assert.Same(form.picSwOff.Image, form.imgSW(0).Image)
    End Sub

    <Fact>
    Public Sub ClickingASwitchTogglesItAndTheDeviceInputBit()
        Dim form As frmCM_64 = Start()
        ' OnClick is protected on Control, so reflection raises the PictureBox's Click as a user
        ' click would; the handler that SetIndex added forwards it to imgSW_Click.
        Dim onClick As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        onClick.Invoke(form.imgSW(3), {EventArgs.Empty})
        Assert.Same(form.picSwOn.Image, form.imgSW(3).Image)
        Assert.Equal("0001", DeviceLine("DIO000", 2).Substring(0, 4))
        onClick.Invoke(form.imgSW(3), {EventArgs.Empty})
        Assert.Same(form.picSwOff.Image, form.imgSW(3).Image)
        Assert.Equal("0000", DeviceLine("DIO000", 2).Substring(0, 4))
    End Sub

    <Fact>
    Public Sub LampsAndSwitchesFollowTheDeviceWhileTheWindowIsOpen()
        Dim form As frmCM_64 = Start()
        Dim lines As String() = File.ReadAllLines(Path.Combine(devices, "DIO000"))
        ' The file is edited directly; because Dio rereads it on every call, the next tmrOn tick
        ' redraws from these bits without any driver call from the test.
        lines(2) = "01" & lines(2).Substring(2)
        lines(3) = "01" & lines(3).Substring(2)
        File.WriteAllLines(Path.Combine(devices, "DIO000"), lines)
        Pump(500)
        Assert.Same(form.picSwOn.Image, form.imgSW(1).Image)
        Assert.Same(form.picLampOn.Image, form.imgLamp(1).Image)
        Assert.Same(form.picLampOff.Image, form.imgLamp(0).Image)
    End Sub

    <Fact>
    Public Sub FileExitEndsTheProgramAndReleasesTheDevice()
        Dim id As Short
        Dim data As Byte
        Dim opened As Integer = -1
        WhenShown(Forms.DeviceListDialog, Sub()
                                              Forms.DeviceListDialog.SelectButton.PerformClick()
                                              WhenShown(Forms.frmCM_64, Sub()
                                                                            ' The id is read while the window is open, because
                                                                            ' FormClosing passes it to DioExit; the later
                                                                            ' DioInpBit on the same id must then fail.
                                                                            id = Forms.frmCM_64.id
                                                                            opened = DioInpBit(id, 0, data)
                                                                            Forms.frmCM_64.mnuExit.PerformClick()
                                                                        End Sub)
                                          End Sub)
        Assert.True(RunProgram())
        Assert.Equal(DIO_ERR_SUCCESS, opened)
        Assert.NotEqual(DIO_ERR_SUCCESS, DioInpBit(id, 0, data))
    End Sub

    <Fact>
    Public Sub SelectDeviceNameOpensTheTypedDevice()
        Dim form As frmCM_64 = Start()
        Dim data As Byte
        ' The frmDrv steps are queued before the menu click because mnuDrv_Click blocks in
        ' ShowDialog until OK hides frmDrv.
        WhenShown(Forms.frmDrv, Sub()
                                    Forms.frmDrv.txtDrvName.Text = "DIO001"
                                    Forms.frmDrv.cmdDrvNameOK.PerformClick()
                                End Sub)
        form.mnuDrv.PerformClick()
        Assert.False(Forms.frmDrv.Visible)
        ' Checks that frmDrv was hidden, not closed, and that mnuDrv_Click enabled the main window
        ' again.
        Assert.True(form.Enabled)
        ' form.id is read after the dialog, so success with data 1 shows the window now reads
        ' output bit 3 of the typed device.
        Assert.Equal(DIO_ERR_SUCCESS, DioEchoBackBit(form.id, 3, data))
        Assert.Equal(1, data)
    End Sub

    <Theory>
    <InlineData("ja_JP.UTF-8", "ファイル", "デバイス名の設定", "終了")>
    <InlineData("en_US.UTF-8", "File", "Select device name", "Exit")>
    Public Sub CaptionsFollowTheUsersLanguage(ByVal lang As String, ByVal file As String, ByVal drv As String, ByVal [exit] As String)
        ' LANG is set before Start so the form is created with that language's menu captions.
        Environment.SetEnvironmentVariable("LANG", lang)
        Dim form As frmCM_64 = Start()
        Assert.Equal(file, form.mnuFile.Text)
        Assert.Equal(drv, form.mnuDrv.Text)
        Assert.Equal([exit], form.mnuExit.Text)
    End Sub
End Class
