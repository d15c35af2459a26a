' Main form for a 64-channel digital I/O panel. On load it shows DeviceListDialog modally, starts
' the driver with the chosen DeviceName into the handle id, and starts a timer that redraws every
' lamp and switch image from the device. Clicking a switch image toggles its SwFlag entry and sets
' the matching demo bit. Closing the form calls DioExit on id, and frmDrv may reopen id under a
' different name.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmCM_64
	Inherits System.Windows.Forms.Form

    Private Sub frmCM_64_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' A 256-space buffer that DioGetErrorString fills with the error text.
        Dim wAns As String = New String(" "c, 256)
        Dim wRtn As Integer

        '関数を使える様に初期化
        fncInitForm()

        'LOAD DeviceListDialog FORM
        DeviceListDialog.ShowDialog()

        'ドライバの初期化
        wRtn = DioInit(DeviceName, id)
        If wRtn <> DIO_ERR_SUCCESS Then
            DioGetErrorString(wRtn, wAns)
            MsgBox("DioInit: " & wAns)
        End If

        'Set DeviceName to form caption
        Text = String.Format("{0} >> {1}", Me.Text, DeviceName.Trim())

        'Call timer event for lamp initial
        tmrOn_Tick(tmrOn, New EventArgs())
        ' Polling is enabled only after the direct tick call above, so the images already match
        ' the device when the periodic ticks start.
        tmrOn.Enabled = True

    End Sub

	Private Sub frmCM_64_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		DioExit(id)
	End Sub

	Private Sub imgSW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgSW.Click
		' The clicked control's position in the imgSW array is its channel number, which is passed
		' as the bit index.
		Dim Index As Short = imgSW.GetIndex(eventSender)
		Dim wRtn As Integer
		' A SwFlag value other than 0 or 1 leaves the switch and bit unchanged.
		If SwFlag(Index) = 0 Then
			SwFlag(Index) = 1
			imgSW(Index).Image = picSwOn.Image
			wRtn = DioSetDemoBit(id, Index, 1)
		ElseIf SwFlag(Index) = 1 Then 
			SwFlag(Index) = 0
			imgSW(Index).Image = picSwOff.Image
			wRtn = DioSetDemoBit(id, Index, 0)
		End If
	End Sub

	Private Sub mnuDrv_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDrv.Click
		frmDrv.ShowDialog()
		' frmDrv hides rather than closes, and Mono re-enables this window only when a modal form closes.
		Me.Enabled = True
	End Sub

	Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		Application.Exit()
	End Sub

	Private Sub tmrOn_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrOn.Tick
		Dim wRtn As Integer
		Dim wReadStatus As Byte
		Dim Ch As Short
		' For each channel, the lamp reflects the echo-back bit and the switch reflects the input
		' bit; return codes are not checked.
		For Ch = 0 To 63
			wRtn = DioEchoBackBit(id, Ch, wReadStatus)
			If wReadStatus = 0 Then
				imgLamp(Ch).Image = picLampOff.Image
			Else
				imgLamp(Ch).Image = picLampOn.Image
			End If
			'点検の為，スイッチを読み込む
			wRtn = DioInpBit(id, Ch, wReadStatus)
			If wReadStatus = 0 Then
				imgSW(Ch).Image = picSwOff.Image
			Else
				imgSW(Ch).Image = picSwOn.Image
			End If
		Next Ch
	End Sub
End Class
