Imports System.threading
Imports System.net
Imports NCD.CommonFunc

Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reactor
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Holds the components the designer creates. The Windows Forms designer rewrites the
    ''' declarations in this region, so hand edits here can be lost the next time the designer
    ''' saves.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnProXRLiteDeviceControlR6 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteComputerControlR6 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteDeviceControlR5 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteComputerControlR5 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteDeviceControlR4 As System.Windows.Forms.Button
    Friend WithEvents btnProXRLiteComputerControlR4 As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog must be checked for DialogResult.OK before FileName is used, because a cancelled
    ''' dialog leaves FileName as it was before.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnMidnightBackupBuffer As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbSelectBank As System.Windows.Forms.Label
    Friend WithEvents lbSelectRelay As System.Windows.Forms.Label
    Friend WithEvents lbCurrentTime As System.Windows.Forms.Label
    Friend WithEvents btnTimeCompensation As System.Windows.Forms.Button
    Friend WithEvents cmbMatching As System.Windows.Forms.ComboBox
    Friend WithEvents lbMatching As System.Windows.Forms.Label
    Friend WithEvents btnSortEvent As System.Windows.Forms.Button
    Friend WithEvents CheckBoxReboot As System.Windows.Forms.CheckBox
    Friend WithEvents btnLCDScreen As System.Windows.Forms.Button
    Friend WithEvents CPUSpeed As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The type is written with its full namespace because the Imports at the top brings in
    ''' NCD.CommonFunc, not the members of NCD itself.
    ''' </summary>
    Friend WithEvents NCD1 As NCD.NCDComponent
#End Region

    ''' <summary>
    ''' Public and declared without a size, so it stays Nothing until some code assigns an array.
    ''' Every reader must either check for Nothing or be sure a load has already run, and its length
    ''' is whatever the last assignment gave it.
    ''' </summary>
    Public EEPROM() As Byte
    Private hiddenPage As TabPage
    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Private isInputSelected As Boolean

    ''' <summary>
    ''' Nothing until a collection is created and assigned. Any handler that reaches it earlier will
    ''' throw NullReferenceException.
    ''' </summary>
    Private timerEvents As FrameDataCollection
    ''' <summary>
    ''' An Integer field starts at 0, so before any selection it reads 0. This field alone cannot
    ''' tell that value apart from a selection of id 0.
    ''' </summary>
    Private currentSelectedEventId As Integer
    ''' <summary>
    ''' Named so that comparisons elsewhere can use DST_FORWARD and DST_BACKWARD instead of bare
    ''' numbers. The two values must stay distinct from each other.
    ''' </summary>
    Private Const DST_FORWARD = 8
    Private Const DST_BACKWARD = 9


    'Declare an array of button control
    Dim ProXRLiteTurnRelayButtons() As Button
    Dim ProXRLiteRelayStatusLabels() As Label
    Dim ProXRLiteControlStatusLabels() As Label
    Dim ProXRLiteReadRelayButtons() As Button

    ''' <summary>
    ''' These follow the same rule as the arrays above: Private, Nothing until assigned, and
    ''' zero-based.
    ''' </summary>
    Dim ProXRLiteComputerControlsRelays() As Button
    Dim ProXRLiteDeviceControlsRelays() As Button
    Dim ProXRLiteQueryControlRelays() As Button


End Class
End Namespace
