' Partial Windows Forms class holding the designer-declared members of the archive form. It
' declares the four data views (products, customers, categories, freetext), each with its own
' button panel, PrintDocument and table adapter on one typed DataSet, plus a single shared print
' preview dialog. The freetext grid is fed through a BindingSource and paired with a navigator
' panel holding an id box and up/down panels. Constants name the product weighing modes and the
' four table codes, and private fields carry per-form state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormArchivio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-control components of the form; like every reference field here it is Nothing
    ''' until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents DataGridFreetext As System.Windows.Forms.DataGridView
    Friend WithEvents PnlFreetextNavigator As System.Windows.Forms.Panel
    Friend WithEvents TxbIdFreetext As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The up and down controls are Panels rather than Buttons, so clicks and pressed looks come
    ''' from Panel events and drawing.
    ''' </summary>
    Friend WithEvents BtnDownFreetext As System.Windows.Forms.Panel
    Friend WithEvents BtnUpFreetext As System.Windows.Forms.Panel
    Friend WithEvents FreetextBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ColumnFreetextId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetextHead As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreetextText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReadFreetextToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteFreetextToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageListButtons As System.Windows.Forms.ImageList
    Friend WithEvents TlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlProductsButton As System.Windows.Forms.Panel
    Friend WithEvents PnlFreetextButton As System.Windows.Forms.Panel
    Friend WithEvents PnlCategoriesButton As System.Windows.Forms.Panel
    Friend WithEvents PnlCustomersButton As System.Windows.Forms.Panel
    ''' <summary>
    ''' One PrintDocument per table, so each can have its own PrintPage handler.
    ''' </summary>
    Friend WithEvents PrintProducts As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintCustomers As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintCategories As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintFreetext As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' A single preview dialog is shared by all four print documents.
    ''' </summary>
    Friend WithEvents PreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents OptionsToolStrip As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Typed DataSet holding the tables that the four adapters below fill and update.
    ''' </summary>
    Friend WithEvents DataSetMain As PC_Trace.DataSetMain
    Friend WithEvents ProductsTableAdapter As PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
    Friend WithEvents CustomersTableAdapter As PC_Trace.DataSetMainTableAdapters.CustomersTableAdapter
    Friend WithEvents CategoriesTableAdapter As PC_Trace.DataSetMainTableAdapters.CategoriesTableAdapter
    Friend WithEvents FreetextTableAdapter As PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
    Friend WithEvents ColumnProductId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductTare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductExpiry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductMode As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnProductUnitWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductEan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductPrintFormat As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' Category and customer each have a raw id text column next to a combo column, so the grid can
    ''' show a name in place of the stored id.
    ''' </summary>
    Friend WithEvents ColumnProductCategoryId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductCategoryIdName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnProductCustomerId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductCustomerIdName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnProductDescriptions As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmbProductPage As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescrProductPage As System.Windows.Forms.Label
    Friend WithEvents PnlProductPage As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlDescriptionsEnabled As System.Windows.Forms.Panel
    Friend WithEvents TlpDescriptionsEnabled As System.Windows.Forms.TableLayoutPanel

    ''' <summary>
    ''' Without an As clause these constants take the Integer type of their literals; 0 and 1 are
    ''' the two product mode codes.
    ''' </summary>
    Public Const MODE_WEIGHT = 0
    Public Const MODE_PERUNIT_OR_PCS = 1

    ''' <summary>
    ''' Private codes 0 to 3, one per table, sharing the Integer type of currentTable.
    ''' </summary>
    Private Const PRODUCT = 0
    Private Const CUSTOMER = 1
    Private Const CATEGORY = 2
    Private Const FREETXT = 3

    ' local var.
    Private fState As FormWindowState
    ''' <summary>
    ''' Booleans start False and Integers start 0 when the form is created, so no field needs
    ''' explicit setup.
    ''' </summary>
    Private fileSaved As Boolean
    Private currentTable As Integer
    Private downPressed As Boolean
    Private upPressed As Boolean
    ''' <summary>
    ''' Integer counter kept alongside the down and up pressed flags.
    ''' </summary>
    Private countUpDownPressed As Integer
    Private descriptionsEnabled As Boolean
    ''' <summary>
    ''' Integer counter starting at 0, named for records handled while printing.
    ''' </summary>
    Private countPrintingRecord As Integer
    Private currentDecimals As Integer
    ''' <summary>
    ''' Flag kept apart from descriptionsEnabled, named for the pointer being over the descriptions
    ''' control.
    ''' </summary>
    Private mouseOverDescriptionsEnable As Boolean

End Class
