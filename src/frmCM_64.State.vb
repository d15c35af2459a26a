' Holds the form's shared DeviceName buffer and SwFlag array, builds the designer controls on
' construction, and on disposal releases the component container before the base form's cleanup.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.Threading
Imports Microsoft.VisualBasic

Partial Public Class frmCM_64
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as 256 spaces and is shared by every instance of the form.
    ''' </summary>
    Public Shared DeviceName As String = New String(" "c, 256)
    ''' <summary>
    ''' Bounds run 0 to 64, giving 65 entries.
    ''' </summary>
    Dim SwFlag(64) As Short

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
