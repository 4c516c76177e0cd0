Imports Microsoft.Office.Interop
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public WithEvents lb1_0 As System.Windows.Forms.Label
    Public WithEvents lb1_1 As System.Windows.Forms.Label
    Public WithEvents lb1_8 As System.Windows.Forms.Label
    Public WithEvents lb1_7 As System.Windows.Forms.Label
    Public WithEvents lb1_6 As System.Windows.Forms.Label
    Public WithEvents lb1_5 As System.Windows.Forms.Label
    Public WithEvents lb1_3 As System.Windows.Forms.Label
    Public WithEvents lbStatus As System.Windows.Forms.Label
    Public WithEvents lb1_4 As System.Windows.Forms.Label
    Public WithEvents lb1_166 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents tbProject5 As System.Windows.Forms.TextBox
    Public WithEvents tbProject4 As System.Windows.Forms.TextBox
    Public WithEvents tbProject3 As System.Windows.Forms.TextBox
    Public WithEvents tbProject2 As System.Windows.Forms.TextBox
    Public WithEvents tbProject0 As System.Windows.Forms.TextBox
    Public WithEvents cmdLoadPretension As System.Windows.Forms.Button
    Public WithEvents tbProject1 As System.Windows.Forms.TextBox
    Public WithEvents cmdPretensionPath As System.Windows.Forms.Button
    Public WithEvents FileTab As System.Windows.Forms.TabPage
    Public WithEvents InputTab As System.Windows.Forms.TabPage
    Public WithEvents PrintTab As System.Windows.Forms.TabPage
    ''' <summary>
    ''' SSTab1_LostFocus uses SelectedIndex directly as an LFTable column, so the tab order and the
    ''' table's columns must stay in step.
    ''' </summary>
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl

    Public SBSini As Short = 0
    Public Optimizing As Boolean = False
    ''' <summary>
    ''' Upper bounds are inclusive in Visual Basic, so this holds 126 rows by 11 columns, indexed 0
    ''' to 125 and 0 to 10.
    ''' </summary>
    Public StdSections(125, 10) As String
    Public MyBytes As Long = 0
    ''' <summary>
    ''' The table is 6 by 16. For each tab index from the current one up to 15, SSTab1_LostFocus
    ''' reads row MyRow: "Y" enables that tab, and any other value, including an unset Nothing,
    ''' disables it.
    ''' </summary>
    Public LFTable(5, 15) As String
    Friend ExcelGlobal_definst As New Excel.Global

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents controls stay Nothing until it
    ''' assigns them, and their Handles clauses attach only then.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False on the finalizer path, where managed components must not be touched.
        If Disposing Then
            ' components can be Nothing when no designer component was created, so it is disposed
            ' only when present.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub
End Class
