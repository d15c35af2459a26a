' Dialog that closes the driver handle frmCM_64.id and reopens it under the typed device name,
' hiding itself only on success.
Option Strict Off
Option Explicit On
Partial Friend Class frmDrv

	''' <summary>
	''' Hiding keeps this form instance and its text for the next ShowDialog.
	''' </summary>
	Private Sub cmdDrvNameCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrvNameCancel.Click
		Me.Hide()
	End Sub

	Private Sub cmdDrvNameOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrvNameOK.Click
		Dim wRtn As Integer

		'ドライバを一旦終了
		wRtn = DioExit(frmCM_64.id)

		'入力されたデバイス名で初期化
		wRtn = DioInit(txtDrvName.Text, frmCM_64.id)

		'エラーならメッセージ出し
		If wRtn <> DIO_ERR_SUCCESS Then
			MsgBox(fncLoadString(STR_INVALID_DEVICE_NAME) & txtDrvName.Text)
		Else
			'デバイス名設定成功ならフォームを隠す
			Me.Hide()
		End If
	End Sub
End Class
