Partial Class FormArchivio
    Inherits System.Windows.Forms.Form

    Friend WithEvents GrbCustomersButton As System.Windows.Forms.GroupBox
    Friend WithEvents LblCustomersButton As System.Windows.Forms.Label
    Friend WithEvents GrbProductsButton As System.Windows.Forms.GroupBox
    Friend WithEvents LblProductsButton As System.Windows.Forms.Label
    Friend WithEvents GrbProducts As System.Windows.Forms.GroupBox
    Friend WithEvents TlpProducts As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridProducts As System.Windows.Forms.DataGridView
    Friend WithEvents PnlProductsNavigator As System.Windows.Forms.Panel
    Friend WithEvents LblDescriptionsEnabled As System.Windows.Forms.Label
    Friend WithEvents BtnSearchProduct As System.Windows.Forms.Panel
    Friend WithEvents TxbIdProduct As System.Windows.Forms.TextBox
    Friend WithEvents BtnDownProduct As System.Windows.Forms.Panel
    Friend WithEvents BtnUpProduct As System.Windows.Forms.Panel
    Friend WithEvents GrbCustomers As System.Windows.Forms.GroupBox
    Friend WithEvents TlpCustomers As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridCustomers As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnCustomerId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlCustomersNavigator As System.Windows.Forms.Panel
    Friend WithEvents BtnSearchCustomer As System.Windows.Forms.Panel
    Friend WithEvents TxbIdCustomer As System.Windows.Forms.TextBox
    Friend WithEvents BtnDownCustomer As System.Windows.Forms.Panel
    Friend WithEvents BtnUpCustomer As System.Windows.Forms.Panel
    Friend WithEvents GrbCategories As System.Windows.Forms.GroupBox
    Friend WithEvents TlpCategories As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataGridCategories As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnCategoryId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCategoryName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlCategoriesNavigator As System.Windows.Forms.Panel
    Friend WithEvents BtnSearchCategory As System.Windows.Forms.Panel
    Friend WithEvents TxbIdCategory As System.Windows.Forms.TextBox
    Friend WithEvents BtnDownCategory As System.Windows.Forms.Panel
    Friend WithEvents BtnUpCategory As System.Windows.Forms.Panel
    Friend WithEvents GrbFreetextButton As System.Windows.Forms.GroupBox
    Friend WithEvents LblFreetextButton As System.Windows.Forms.Label
    Friend WithEvents GrbFreetext As System.Windows.Forms.GroupBox
    Friend WithEvents TlpFreetext As System.Windows.Forms.TableLayoutPanel
End Class
