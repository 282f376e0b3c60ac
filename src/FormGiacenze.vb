' Partial Windows Forms class holding the controls for an input list and an output list, plus a
' small amount of private state. The input columns cover tare, price, amount, category, product,
' ten free-text fields, customer, progressive and an empty column. The output side repeats those
' and adds date-time, scale, per-unit, quantity and net columns. Each side has its own preview and
' print buttons, and a checkbox sits alongside them. The constructor runs InitializeComponent
' before anything else, and Dispose releases the components container before handing off to the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormGiacenze
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Input-side grid columns start here. Because they are declared WithEvents, handlers can bind
    ''' to them through Handles clauses without explicit AddHandler calls.
    ''' </summary>
    Friend WithEvents ColumnInputTare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputCategoryName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext06 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext08 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext09 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputFreetext10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputCustomerCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputCustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputProgressive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputEmpty As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Output-side columns start here. They mirror the input set but add the date-time, scale,
    ''' per-unit, quantity and net columns first.
    ''' </summary>
    Friend WithEvents ColumnOutputDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only combo box column, so values in this cell are picked from a list instead of
    ''' typed as free text like the other columns.
    ''' </summary>
    Friend WithEvents ColumnOutputIdScale As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnOutputPerUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputNet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputTare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputCategoryName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext06 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext08 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext09 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputFreetext10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputCustomerCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputCustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputProgressive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnOutputEmpty As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each navigator panel pairs a preview button with a print button, one pair for the input side
    ''' and one for the output side.
    ''' </summary>
    Friend WithEvents TlpNavigatorInput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnPreviewInput As System.Windows.Forms.Button
    Friend WithEvents BtnPrintInput As System.Windows.Forms.Button
    Friend WithEvents TlpNavigatorOutput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnPreviewOutput As System.Windows.Forms.Button
    Friend WithEvents BtnPrintOutput As System.Windows.Forms.Button
    Friend WithEvents ChbOnlyManagedTransactions As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Holds a FormWindowState value; nothing in this code assigns or reads it.
    ''' </summary>
    Dim fState As FormWindowState
    Dim groupMode As Integer

    ''' <summary>
    ''' Key-press state for the input side: separate up and down flags plus a counter of repeated
    ''' presses.
    ''' </summary>
    Dim downInputPressed As Boolean
    Dim upInputPressed As Boolean
    Dim countUpDownInputPressed As Integer

    ''' <summary>
    ''' The output side keeps its own copy of the same flags and counter, so activity on one side
    ''' does not alter the other's state.
    ''' </summary>
    Dim downOutputPressed As Boolean
    Dim upOutputPressed As Boolean
    Dim countUpDownOutputPressed As Integer

    ''' <summary>
    ''' InitializeComponent must run first so every WithEvents field above is populated before any
    ''' other code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose still runs even if disposing the components
        ' container throws.
        Try
            ' components can be Nothing when no container-owned component was created. When
            ' disposing is False, the call comes from finalization, and managed objects are left
            ' untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last on both paths so the base form releases its own resources after the
            ' components are gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
