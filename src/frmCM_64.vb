' Declares, as fields of a designer-generated partial Windows Forms class, the form's controls and
' one extra value. These are a tooltip, a timer, four standalone picture boxes, and numbered lamp
' picture boxes, switch picture boxes, labels and group boxes whose names carry indices from 40 to
' 63. Apart from the `id` field below the designer region, the code holds no logic: it only names
' the controls so that other code can reach them and handle their events.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCM_64
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' ToolTip1 is declared without WithEvents, so no method can attach to its events through a
	''' Handles clause.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets methods of this class attach to the control's events with Handles clauses.
	''' Removing it breaks every such clause that names this field.
	''' </summary>
	Public WithEvents picSwOn As System.Windows.Forms.PictureBox
	Public WithEvents picSwOff As System.Windows.Forms.PictureBox
	Public WithEvents picLampOn As System.Windows.Forms.PictureBox
	Public WithEvents picLampOff As System.Windows.Forms.PictureBox
	''' <summary>
	''' A Windows Forms Timer raises Tick on the UI thread, so its handler can change these picture
	''' boxes directly, without marshalling across threads.
	''' </summary>
	Public WithEvents tmrOn As System.Windows.Forms.Timer
	''' <summary>
	''' The numeric suffix is the only link between a lamp, a switch and a label of the same index.
	''' For example, _imgLamp_56, _imgSW_56 and _lblChanel_56 belong together, so keep the suffixes
	''' matching when adding or renaming controls.
	''' </summary>
	Public WithEvents _imgLamp_56 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_56 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_57 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_58 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_59 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_60 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_61 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_62 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_63 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_57 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_58 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_59 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_60 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_61 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_62 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_63 As System.Windows.Forms.PictureBox
	''' <summary>
	''' The labels are declared in descending order. Declaration order has no effect on layout,
	''' which the designer sets elsewhere.
	''' </summary>
	Public WithEvents _lblChanel_63 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_62 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_61 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_60 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_59 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_58 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_57 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_56 As System.Windows.Forms.Label
	''' <summary>
	''' This group box is declared after the numbered controls listed before it. Field order does
	''' not decide which container holds which control.
	''' </summary>
	Public WithEvents _fraGroup_7 As System.Windows.Forms.GroupBox
	Public WithEvents _imgLamp_48 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_48 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_49 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_50 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_51 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_52 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_53 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_54 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_55 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_49 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_50 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_51 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_52 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_53 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_54 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_55 As System.Windows.Forms.PictureBox
	Public WithEvents _lblChanel_55 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_54 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_53 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_52 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_51 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_50 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_49 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_48 As System.Windows.Forms.Label
	Public WithEvents _fraGroup_6 As System.Windows.Forms.GroupBox
	Public WithEvents _imgLamp_40 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_40 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_41 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_42 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_43 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_44 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_45 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_46 As System.Windows.Forms.PictureBox
	Public WithEvents _imgLamp_47 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_41 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_42 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_43 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_44 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_45 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_46 As System.Windows.Forms.PictureBox
	Public WithEvents _imgSW_47 As System.Windows.Forms.PictureBox
	Public WithEvents _lblChanel_47 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_46 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_45 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_44 As System.Windows.Forms.Label
	Public WithEvents _lblChanel_43 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region
	''' <summary>
	''' This field sits outside the designer region, so the designer leaves it alone. As a Public
	''' Short it defaults to 0 until assigned and can be set from outside the form, within the range
	''' -32768 to 32767.
	''' </summary>
	Public id As Short
End Class
