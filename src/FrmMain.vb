' A partial form class declares labels, a link label, a text box, three grid columns, a button and
' two timers as WithEvents fields so handlers can bind to them with Handles clauses. It also holds
' a DataTable, a DataSet and a CurrencyManager for tabular data, and it releases its component
' container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDay19 As System.Windows.Forms.Label
    Friend WithEvents lblDay22 As System.Windows.Forms.Label
    Friend WithEvents lblDay20 As System.Windows.Forms.Label
    Friend WithEvents lblDay21 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtEvent As System.Windows.Forms.TextBox
    Friend WithEvents RowID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAboutUs As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Timer_StartInternetCommunication As System.Windows.Forms.Timer
    Friend WithEvents Timer_SiteView As System.Windows.Forms.Timer

    Public strSelect As String
    ''' <summary>
    ''' The table and dataset exist as soon as the form does, but CM1 stays Nothing until code
    ''' assigns it.
    ''' </summary>
    Dim objDT1 As New DataTable
    Dim objDS1 As New DataSet
    Dim CM1 As CurrencyManager
    Private FarsiDateForReturn_Value As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is released only on an explicit Dispose, and only if it was
            ' ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Form cleanup still runs even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
