' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not to be had here:
' the control arrays that frmCM_64 uses, with only the members that it calls.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class BaseControlArray(Of T As Control)
        Private ReadOnly controls As New Dictionary(Of Short, T)

        ' Raised when any control of the array is clicked, with that control as the sender.
        Public Event Click As EventHandler

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return controls(Index)
            End Get
        End Property

        Public Function GetIndex(ByVal control As T) As Short
            For Each pair As KeyValuePair(Of Short, T) In controls
                If pair.Value Is control Then Return pair.Key
            Next
            Throw New ArgumentException("The control is not in this array.")
        End Function

        Public Sub SetIndex(ByVal control As T, ByVal Index As Short)
            controls(Index) = control
            AddHandler control.Click, Sub(sender, e) RaiseEvent Click(sender, e)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits BaseControlArray(Of PictureBox)
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)
    End Class
End Namespace
