Partial Class FormGiacenze
    Inherits System.Windows.Forms.Form

    Friend WithEvents GrbInput As System.Windows.Forms.GroupBox
    Friend WithEvents TlpInput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlNavigatorInput As System.Windows.Forms.Panel
    Friend WithEvents TxbStartDate As System.Windows.Forms.TextBox
    Friend WithEvents TxbEndDate As System.Windows.Forms.TextBox
    Friend WithEvents TxbIdInput As System.Windows.Forms.TextBox
    Friend WithEvents BtnDownInput As System.Windows.Forms.Panel
    Friend WithEvents BtnUpInput As System.Windows.Forms.Panel
    Friend WithEvents LblDescrEndDate As System.Windows.Forms.Label
    Friend WithEvents LblDescrStartDate As System.Windows.Forms.Label
    Friend WithEvents DataGridInput As System.Windows.Forms.DataGridView
    Friend WithEvents InputDataSet As PC_Trace.DataSetMain
    Friend WithEvents InputBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TransactionsTableAdapter As PC_Trace.DataSetMainTableAdapters.TransactionsTableAdapter
    Friend WithEvents PnlNavigatorOutput As System.Windows.Forms.Panel
    Friend WithEvents TxbIdOutput As System.Windows.Forms.TextBox
    Friend WithEvents BtnDownOutput As System.Windows.Forms.Panel
    Friend WithEvents BtnUpOutput As System.Windows.Forms.Panel
    Friend WithEvents DataGridOutput As System.Windows.Forms.DataGridView
    Friend WithEvents LblTitleOutput As System.Windows.Forms.Label
    Friend WithEvents LblTitleInput As System.Windows.Forms.Label
    Friend WithEvents OutputBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents FreetextBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FreetextTableAdapter As PC_Trace.DataSetMainTableAdapters.FreetextTableAdapter
    Friend WithEvents DevicesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DevicesTableAdapter As PC_Trace.DataSetMainTableAdapters.DevicesTableAdapter
    Friend WithEvents TimerApplication As System.Windows.Forms.Timer
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GrbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents TlpOutput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlFilters As System.Windows.Forms.Panel
    Friend WithEvents CmbGroupRecords As System.Windows.Forms.ComboBox
    Friend WithEvents LblDescrGroupBy As System.Windows.Forms.Label
    Friend WithEvents TlpFilters As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnPreview As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents BtnHideProducts As System.Windows.Forms.Button
    Friend WithEvents OutputDataSet As PC_Trace.DataSetMain
    Friend WithEvents ProductsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProductsTableAdapter As PC_Trace.DataSetMainTableAdapters.ProductsTableAdapter
    Friend WithEvents ColumnTotInputQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTotInputNet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTotInputTare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTotInputAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputIdScale As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnInputPerUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnInputNet As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
