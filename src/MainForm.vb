Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 is Public and has no WithEvents, so no Handles clause can bind to its events,
    ''' unlike the Friend WithEvents controls below.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each Friend WithEvents field is reachable from anywhere in the assembly, and assigning a new
    ''' control to it moves any Handles-bound handlers in this partial class onto that control.
    ''' </summary>
    Friend WithEvents lb4D1 As System.Windows.Forms.Label
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents tb6D0 As System.Windows.Forms.TextBox
    Friend WithEvents cb1D1 As System.Windows.Forms.ComboBox
    Friend WithEvents tb4D11 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents gbJacking As System.Windows.Forms.GroupBox
    Friend WithEvents tb1D3b As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents tb1D3a As System.Windows.Forms.TextBox
    Friend WithEvents tbOtherLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents obLocation2 As System.Windows.Forms.RadioButton
    Friend WithEvents obLocation1 As System.Windows.Forms.RadioButton
    Friend WithEvents tb2Leq As System.Windows.Forms.TextBox
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents Loads5Tab As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents tb5L43 As System.Windows.Forms.TextBox
    Friend WithEvents tb5L42 As System.Windows.Forms.TextBox
    Friend WithEvents tb5L41 As System.Windows.Forms.TextBox
    Friend WithEvents tb5L33 As System.Windows.Forms.TextBox
    Friend WithEvents tb5L32 As System.Windows.Forms.TextBox
    Friend WithEvents tb5L31 As System.Windows.Forms.TextBox
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents Label306 As System.Windows.Forms.Label
    Friend WithEvents tb4L153 As System.Windows.Forms.TextBox
    Friend WithEvents tb4L152 As System.Windows.Forms.TextBox
    Friend WithEvents tb4L151 As System.Windows.Forms.TextBox
    Friend WithEvents tb4L143 As System.Windows.Forms.TextBox
    Friend WithEvents tb4L142 As System.Windows.Forms.TextBox
    Friend WithEvents tb4L141 As System.Windows.Forms.TextBox
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents tb1D2 As System.Windows.Forms.TextBox
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents tb2DL13 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents tb2DL3 As System.Windows.Forms.TextBox
    Friend WithEvents Label310 As System.Windows.Forms.Label

    ''' <summary>
    ''' These Public fields are instance state kept on the form, so each MainForm instance carries
    ''' its own copy; String fields start as Nothing until assigned.
    ''' </summary>
    Public FileStatus As String
    ''' <summary>
    ''' Typed Object, so any value can be stored here and code reading it must check or convert its
    ''' type before use.
    ''' </summary>
    Public PretensionStatus As Object
    Public PretensionPath As String
    ''' <summary>
    ''' Short holds -32768 to 32767 and starts at 0 until assigned.
    ''' </summary>
    Public Starting As Short
    ''' <summary>
    ''' Point is a value type, so assigning it copies the coordinates; it starts at (0,0).
    ''' </summary>
    Public MainLocation As System.Drawing.Point
    ''' <summary>
    ''' These Excel interop Workbook references are Nothing until assigned, so code must open or
    ''' attach a workbook before using any of them.
    ''' </summary>
    Public xlBook As Microsoft.Office.Interop.Excel.Workbook
    Public xlFrame As Microsoft.Office.Interop.Excel.Workbook
    Public xlImport As Microsoft.Office.Interop.Excel.Workbook


    Public wd As Microsoft.Office.Interop.Excel.Worksheet
    Public wf As Microsoft.Office.Interop.Excel.Worksheet
    Public wf2 As Microsoft.Office.Interop.Excel.Worksheet
    Public ws As Microsoft.Office.Interop.Excel.Worksheet
    Public ws1 As Microsoft.Office.Interop.Excel.Worksheet
    Public ws2 As Microsoft.Office.Interop.Excel.Worksheet
    Public ww As Microsoft.Office.Interop.Excel.Worksheet
    Public wi As Microsoft.Office.Interop.Excel.Worksheet
    Public wp As Microsoft.Office.Interop.Excel.Worksheet
    Public wg As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' Worksheet fields start as Nothing and need assigning before any member is called on them.
    ''' </summary>
    Public wss As Microsoft.Office.Interop.Excel.Worksheet
    Public wimp As Microsoft.Office.Interop.Excel.Worksheet
    Public wk2 As Microsoft.Office.Interop.Excel.Worksheet
    Public wsh As Microsoft.Office.Interop.Excel.Worksheet

    Public MyImport As String
    Public MyFile As String
    Public MyPreFile As String
    Public PrintComb As String
    ''' <summary>
    ''' Double gives about 15 significant digits and starts at 0.
    ''' </summary>
    Public EnterTime As Double
    Public WallType As String
    Public SyncError As String
    ''' <summary>
    ''' DivSuper is a Short, so values beyond 32767 overflow when assigned.
    ''' </summary>
    Public DivSuper As Short

    Public Side As String
    Public ClassCD As String
    Public Density As String
    ''' <summary>
    ''' MyRow is an Integer, which allows row numbers up to 2147483647.
    ''' </summary>
    Public MyRow As Integer
    ''' <summary>
    ''' Single keeps only about 7 significant digits, so products with IFactor can round differently
    ''' than they would in Double.
    ''' </summary>
    Public IFactor As Single
    ''' <summary>
    ''' CheckValid, ValidIgnore and BackTo1 all start as False until code sets them.
    ''' </summary>
    Public CheckValid As Boolean
    Public ValidIgnore As Boolean
    Public BackTo1 As Boolean

End Class
