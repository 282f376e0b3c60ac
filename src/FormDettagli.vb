' Holds the state of a Windows Forms details window: designer-created controls such as grid
' columns, unit labels, print, preview and export buttons with matching context-menu items, plus
' per-field filter settings, selected filter values and three groups of running totals. The
' constructor builds the controls through InitializeComponent. Dispose releases the designer's
' component container before handing off to the base form. The enum at the end names filter states
' whose underlying values are the CheckState values, so they line up numerically with the form's
' integer field-state constants.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class FormDettagli
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents so handlers can attach to them with Handles clauses. If one of
    ''' these fields is reassigned, those handlers follow the new instance.
    ''' </summary>
    Friend WithEvents LblUmResultNet As System.Windows.Forms.Label
    Friend WithEvents LblUmResultTare As System.Windows.Forms.Label
    Friend WithEvents LblUmOutputAmount As System.Windows.Forms.Label
    Friend WithEvents LblUmOutputNet As System.Windows.Forms.Label
    Friend WithEvents LblUmOutputTare As System.Windows.Forms.Label
    Friend WithEvents LblUmInputAmount As System.Windows.Forms.Label
    Friend WithEvents LblUmInputNet As System.Windows.Forms.Label
    Friend WithEvents TimerApplication As System.Windows.Forms.Timer
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuDataGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintContextMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintCertificateContextMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPrintCertificate As System.Windows.Forms.Button
    Friend WithEvents BtnExportData As System.Windows.Forms.Button
    Friend WithEvents ExportDataDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DevicesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DevicesTableAdapter As PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents BtnPreview As System.Windows.Forms.Button
    Friend WithEvents PreviewContextMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMode As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The scale column is the only combo-box column in the grid; every other column is a text-box
    ''' column.
    ''' </summary>
    Friend WithEvents ColumnScale As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnNet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnGross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext06 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext08 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext09 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetext10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProgressive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEmpty As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The three field states use 0, 1 and 2, the same numbers as CheckState.Unchecked, Checked and
    ''' Indeterminate. An Integer state can therefore be compared directly with a tri-state check
    ''' box value converted to Integer.
    ''' </summary>
    Const HIDDEN_FIELD As Integer = 0
    Const VISIBLE_FIELD As Integer = 1
    Const FILTERED_FIELD As Integer = 2


    Private fState As FormWindowState

    ''' <summary>
    ''' There is one Integer state per filterable field, typed like the constants above rather than
    ''' as an enum. The ten freetext entries pair with the ten freetext grid columns.
    ''' </summary>
    Private checkScale As Integer
    Private checkUser As Integer
    Private checkInOut As Integer
    Private checkPerUnit As Integer
    Private checkNet As Integer
    Private checkTare As Integer
    Private checkGross As Integer
    Private checkQuantity As Integer
    Private checkProgressive As Integer
    Private checkPriceAmount As Integer
    Private checkCategory As Integer
    Private checkProduct As Integer
    Private checkCustomer As Integer
    Private checkFreetext01 As Integer
    Private checkFreetext02 As Integer
    Private checkFreetext03 As Integer
    Private checkFreetext04 As Integer
    Private checkFreetext05 As Integer
    Private checkFreetext06 As Integer
    Private checkFreetext07 As Integer
    Private checkFreetext08 As Integer
    Private checkFreetext09 As Integer
    Private checkFreetext10 As Integer

    Private itemScale As Integer
    Private itemUser As String
    Private itemInOut As String
    Private itemPerUnit As String
    Private itemCategory As String
    ''' <summary>
    ''' VB array declarations give the upper index. itemProduct(1) and itemCustomer(1) hold two
    ''' strings each (indexes 0 and 1), and itemFreetext(9) holds ten, indexes 0 to 9, one per
    ''' freetext field.
    ''' </summary>
    Private itemProduct(1) As String
    Private itemCustomer(1) As String
    Private itemFreetext(9) As String

    ''' <summary>
    ''' Totals come in three groups (input, output and result), each with tare, net, quantity and
    ''' amount. Quantities are Integer counts, while weights and amounts are Decimal, so sums avoid
    ''' binary floating-point rounding.
    ''' </summary>
    Private totInputTare As Decimal
    Private totInputNet As Decimal
    Private totInputQuantity As Integer
    Private totInputAmount As Decimal

    Private totOutputTare As Decimal
    Private totOutputNet As Decimal
    Private totOutputQuantity As Integer
    Private totOutputAmount As Decimal

    Private totResultTare As Decimal
    Private totResultNet As Decimal
    Private totResultQuantity As Integer
    Private totResultAmount As Decimal

    Private downPressed As Boolean
    Private upPressed As Boolean
    Private countUpDownPressed As Integer

    ''' <summary>
    ''' The controls behind the WithEvents fields exist only after InitializeComponent has run, so
    ''' nothing may touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not during
            ' finalization, and only if one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

''' <summary>
''' Stati di un campo del filtro (HIDDEN_FIELD, VISIBLE_FIELD, FILTERED_FIELD), con i valori di CheckState.
''' </summary>
Public Enum DettagliFilterOptions
    ''' <summary>
    ''' Each member takes the CheckState value itself: NO_FILTER is 0, POSITIVO_FILTER is 1 and
    ''' NEGATIVO_FILTER is 2. A check box's CheckState therefore converts to this enum with a plain
    ''' cast.
    ''' </summary>
    NO_FILTER = CheckState.Unchecked
    POSITIVO_FILTER = CheckState.Checked
    NEGATIVO_FILTER = CheckState.Indeterminate
End Enum
