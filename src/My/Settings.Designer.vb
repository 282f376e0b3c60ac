Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.8.1.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Funzionalità di salvataggio automatico My.Settings"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NewVersion() As Boolean
            Get
                Return CType(Me("NewVersion"),Boolean)
            End Get
            Set
                Me("NewVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Factory() As String
            Get
                Return CType(Me("Factory"),String)
            End Get
            Set
                Me("Factory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Email() As String
            Get
                Return CType(Me("Email"),String)
            End Get
            Set
                Me("Email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("software non registrato")>  _
        Public Property ActivationCode() As String
            Get
                Return CType(Me("ActivationCode"),String)
            End Get
            Set
                Me("ActivationCode") = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\MSSQLLocalDB;AttachDbFilename=|DataDirectory|\IXDEZO_DB.mdf;In"& _ 
            "tegrated Security=True;Connect Timeout=30"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property DatabaseConnectionString() As String
            Get
                Return CType(Me("DatabaseConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ConnectionMode() As Integer
            Get
                Return CType(Me("ConnectionMode"),Integer)
            End Get
            Set
                Me("ConnectionMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("800, 600")>  _
        Public Property FormSize_Local() As Global.System.Drawing.Size
            Get
                Return CType(Me("FormSize_Local"),Global.System.Drawing.Size)
            End Get
            Set
                Me("FormSize_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property FormState_Local() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("FormState_Local"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("FormState_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DescriptionsEnabled() As Boolean
            Get
                Return CType(Me("DescriptionsEnabled"),Boolean)
            End Get
            Set
                Me("DescriptionsEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScaleMaster() As Integer
            Get
                Return CType(Me("ScaleMaster"),Integer)
            End Get
            Set
                Me("ScaleMaster") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property ModeFromFreetext() As Integer
            Get
                Return CType(Me("ModeFromFreetext"),Integer)
            End Get
            Set
                Me("ModeFromFreetext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("IN")>  _
        Public Property InputModeValue() As String
            Get
                Return CType(Me("InputModeValue"),String)
            End Get
            Set
                Me("InputModeValue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("OUT")>  _
        Public Property OutputModeValue() As String
            Get
                Return CType(Me("OutputModeValue"),String)
            End Get
            Set
                Me("OutputModeValue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2101")>  _
        Public Property TcpPort() As Integer
            Get
                Return CType(Me("TcpPort"),Integer)
            End Get
            Set
                Me("TcpPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteServerSQL() As String
            Get
                Return CType(Me("RemoteServerSQL"),String)
            End Get
            Set
                Me("RemoteServerSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteDatabaseName() As String
            Get
                Return CType(Me("RemoteDatabaseName"),String)
            End Get
            Set
                Me("RemoteDatabaseName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RemoteDatabaseEnabled() As Boolean
            Get
                Return CType(Me("RemoteDatabaseEnabled"),Boolean)
            End Get
            Set
                Me("RemoteDatabaseEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property FreetextFromBarcode() As Integer
            Get
                Return CType(Me("FreetextFromBarcode"),Integer)
            End Get
            Set
                Me("FreetextFromBarcode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StartBarcode() As Integer
            Get
                Return CType(Me("StartBarcode"),Integer)
            End Get
            Set
                Me("StartBarcode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property LenBarcode() As Integer
            Get
                Return CType(Me("LenBarcode"),Integer)
            End Get
            Set
                Me("LenBarcode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property AutoSyncMode() As Integer
            Get
                Return CType(Me("AutoSyncMode"),Integer)
            End Get
            Set
                Me("AutoSyncMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property AutoSyncMonthDay() As Integer
            Get
                Return CType(Me("AutoSyncMonthDay"),Integer)
            End Get
            Set
                Me("AutoSyncMonthDay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property AutoSyncWeekDay() As Integer
            Get
                Return CType(Me("AutoSyncWeekDay"),Integer)
            End Get
            Set
                Me("AutoSyncWeekDay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("22:00:00")>  _
        Public Property AutoSyncTime() As Global.System.TimeSpan
            Get
                Return CType(Me("AutoSyncTime"),Global.System.TimeSpan)
            End Get
            Set
                Me("AutoSyncTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoSyncFromMaster() As Boolean
            Get
                Return CType(Me("AutoSyncFromMaster"),Boolean)
            End Get
            Set
                Me("AutoSyncFromMaster") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoSyncProducts() As Boolean
            Get
                Return CType(Me("AutoSyncProducts"),Boolean)
            End Get
            Set
                Me("AutoSyncProducts") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoSyncCustomers() As Boolean
            Get
                Return CType(Me("AutoSyncCustomers"),Boolean)
            End Get
            Set
                Me("AutoSyncCustomers") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoSyncCategories() As Boolean
            Get
                Return CType(Me("AutoSyncCategories"),Boolean)
            End Get
            Set
                Me("AutoSyncCategories") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoSyncFreetext() As Boolean
            Get
                Return CType(Me("AutoSyncFreetext"),Boolean)
            End Get
            Set
                Me("AutoSyncFreetext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property VisualScale_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualScale_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualScale_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property VisualUser_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualUser_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualUser_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualInOut_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualInOut_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualInOut_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualPerUnit_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualPerUnit_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualPerUnit_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualNet_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualNet_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualNet_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property VisualTare_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualTare_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualTare_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualQuantity_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualQuantity_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualQuantity_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property VisualPriceAmount_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualPriceAmount_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualPriceAmount_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualCategory_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualCategory_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualCategory_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualProduct_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualProduct_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualProduct_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualCustomer_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualCustomer_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualCustomer_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext01_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext01_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext01_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext02_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext02_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext02_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext03_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext03_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext03_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext04_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext04_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext04_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext05_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext05_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext05_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext06_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext06_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext06_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext07_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext07_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext07_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext08_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext08_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext08_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext09_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext09_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext09_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Checked")>  _
        Public Property VisualFreetext10_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualFreetext10_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualFreetext10_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MasterProgram() As Integer
            Get
                Return CType(Me("MasterProgram"),Integer)
            End Get
            Set
                Me("MasterProgram") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ExportDataExtension() As Integer
            Get
                Return CType(Me("ExportDataExtension"),Integer)
            End Get
            Set
                Me("ExportDataExtension") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BARCODE")>  _
        Public Property BarcodePrefix() As String
            Get
                Return CType(Me("BarcodePrefix"),String)
            End Get
            Set
                Me("BarcodePrefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property VisualStockMode() As Integer
            Get
                Return CType(Me("VisualStockMode"),Integer)
            End Get
            Set
                Me("VisualStockMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property RangeProgressive() As Integer
            Get
                Return CType(Me("RangeProgressive"),Integer)
            End Get
            Set
                Me("RangeProgressive") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property RemoteValidation() As Integer
            Get
                Return CType(Me("RemoteValidation"),Integer)
            End Get
            Set
                Me("RemoteValidation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("COM11")>  _
        Public Property RemoteValidationPort() As String
            Get
                Return CType(Me("RemoteValidationPort"),String)
            End Get
            Set
                Me("RemoteValidationPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property RemoteValidationTimeout() As Integer
            Get
                Return CType(Me("RemoteValidationTimeout"),Integer)
            End Get
            Set
                Me("RemoteValidationTimeout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MemoryExpansion() As Boolean
            Get
                Return CType(Me("MemoryExpansion"),Boolean)
            End Get
            Set
                Me("MemoryExpansion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseSqlExpressInstance() As Boolean
            Get
                Return CType(Me("UseSqlExpressInstance"),Boolean)
            End Get
            Set
                Me("UseSqlExpressInstance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteDatabaseUser() As String
            Get
                Return CType(Me("RemoteDatabaseUser"),String)
            End Get
            Set
                Me("RemoteDatabaseUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteDatabasePassword() As String
            Get
                Return CType(Me("RemoteDatabasePassword"),String)
            End Get
            Set
                Me("RemoteDatabasePassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<predefinita>")>  _
        Public Property PrinterReport_Local() As String
            Get
                Return CType(Me("PrinterReport_Local"),String)
            End Get
            Set
                Me("PrinterReport_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property DetailsZoom_Local() As Single
            Get
                Return CType(Me("DetailsZoom_Local"),Single)
            End Get
            Set
                Me("DetailsZoom_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DetailsLandscape_Local() As Boolean
            Get
                Return CType(Me("DetailsLandscape_Local"),Boolean)
            End Get
            Set
                Me("DetailsLandscape_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property DetailsSizeIndex_Local() As Integer
            Get
                Return CType(Me("DetailsSizeIndex_Local"),Integer)
            End Get
            Set
                Me("DetailsSizeIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("827, 1169")>  _
        Public Property DetailsSizeCustom_Local() As Global.System.Drawing.Size
            Get
                Return CType(Me("DetailsSizeCustom_Local"),Global.System.Drawing.Size)
            End Get
            Set
                Me("DetailsSizeCustom_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <s"& _ 
            "tring>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</"& _ 
            "ArrayOfString>")>  _
        Public Property DetailsMargins_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("DetailsMargins_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("DetailsMargins_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property DetailsColumnSizes_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("DetailsColumnSizes_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("DetailsColumnSizes_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property DetailsColumnIndex_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("DetailsColumnIndex_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("DetailsColumnIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")>  _
        Public Property TransactionsZoom_Local() As Single
            Get
                Return CType(Me("TransactionsZoom_Local"),Single)
            End Get
            Set
                Me("TransactionsZoom_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property TransactionsLandscape_Local() As Boolean
            Get
                Return CType(Me("TransactionsLandscape_Local"),Boolean)
            End Get
            Set
                Me("TransactionsLandscape_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property TransactionsSizeIndex_Local() As Integer
            Get
                Return CType(Me("TransactionsSizeIndex_Local"),Integer)
            End Get
            Set
                Me("TransactionsSizeIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("827, 1169")>  _
        Public Property TransactionsSizeCustom_Local() As Global.System.Drawing.Size
            Get
                Return CType(Me("TransactionsSizeCustom_Local"),Global.System.Drawing.Size)
            End Get
            Set
                Me("TransactionsSizeCustom_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>3</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <s"& _ 
            "tring>3</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>3</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>3</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</"& _ 
            "ArrayOfString>")>  _
        Public Property TransactionsMargins_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("TransactionsMargins_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("TransactionsMargins_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property TransactionsColumnSizes_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("TransactionsColumnSizes_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("TransactionsColumnSizes_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property TransactionsColumnIndex_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("TransactionsColumnIndex_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("TransactionsColumnIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property StockZoom_Local() As Single
            Get
                Return CType(Me("StockZoom_Local"),Single)
            End Get
            Set
                Me("StockZoom_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StockLandscape_Local() As Boolean
            Get
                Return CType(Me("StockLandscape_Local"),Boolean)
            End Get
            Set
                Me("StockLandscape_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property StockSizeIndex_Local() As Integer
            Get
                Return CType(Me("StockSizeIndex_Local"),Integer)
            End Get
            Set
                Me("StockSizeIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("827, 1169")>  _
        Public Property StockSizeCustom_Local() As Global.System.Drawing.Size
            Get
                Return CType(Me("StockSizeCustom_Local"),Global.System.Drawing.Size)
            End Get
            Set
                Me("StockSizeCustom_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <s"& _ 
            "tring>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>50</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</"& _ 
            "ArrayOfString>")>  _
        Public Property StockMargins_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("StockMargins_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("StockMargins_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property StockInputColumnSizes_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("StockInputColumnSizes_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("StockInputColumnSizes_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property StockInputColumnIndex_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("StockInputColumnIndex_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("StockInputColumnIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property StockOutputColumnSizes_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("StockOutputColumnSizes_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("StockOutputColumnSizes_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOf"& _ 
            "String xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://"& _ 
            "www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property StockOutputColumnIndex_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("StockOutputColumnIndex_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("StockOutputColumnIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CSVFieldSeparator() As Integer
            Get
                Return CType(Me("CSVFieldSeparator"),Integer)
            End Get
            Set
                Me("CSVFieldSeparator") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OnlyManagedInStock() As Boolean
            Get
                Return CType(Me("OnlyManagedInStock"),Boolean)
            End Get
            Set
                Me("OnlyManagedInStock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Language() As Integer
            Get
                Return CType(Me("Language"),Integer)
            End Get
            Set
                Me("Language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property VisualGross_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualGross_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualGross_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")>  _
        Public Property VisualProgressive_Local() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("VisualProgressive_Local"),Global.System.Windows.Forms.CheckState)
            End Get
            Set
                Me("VisualProgressive_Local") = value
            End Set
        End Property
        
        Public Function Update() As Boolean
            Try
                LoadGlobalSettings()
                Return True
            Catch ex As Exception
                WriteLogSettings(ex)
                Return False
            End Try
        End Function
        
        ''' <summary>
        ''' GESTIONE CARICAMENTO DELLE SETTINGS
        ''' </summary>
        Private Shared Sub LocalSettings_SettingsLoaded(sender As Object, e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            Try
                LoadGlobalSettings()
            Catch ex As Exception
                WriteLogSettings(ex)
            End Try
            Try
                CheckNewVersion()
            Catch ex As Exception
                WriteLogSettings(ex)
            End Try
        End Sub
        
        ''' <summary>
        ''' GESTIONE SALVATAGGIO DELLE SETTINGS
        ''' </summary>
        Private Shared Sub LocalSettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Try
                SaveGlobalSettings()
            Catch ex As Exception
                WriteLogSettings(ex)
            End Try
        End Sub
        
        ''' <summary>
        ''' CARICAMENTO DELLE SETTING DI SISTEMA DAL FILE .CONFIG
        ''' </summary>
        Private Shared Sub LoadGlobalSettings()
            Dim file As String = My.Application.Info.DirectoryPath & "\Settings.config"
            If My.Computer.FileSystem.FileExists(file) Then
                Dim ds As New DataSet()
                ds.ReadXml(file, System.Data.XmlReadMode.ReadSchema)
                Dim dt As DataTable = ds.Tables(My.Application.Info.AssemblyName.Replace(" ", "_"))
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    Dim dr As DataRow = dt.Rows(0)
                    Dim dtProperties As New DataTable(My.Application.Info.AssemblyName.Replace(" ", "_"))
                    dtProperties.ReadXmlSchema(file)
                    For Each col As DataColumn In dr.Table.Columns
                        If Not col.ColumnName.EndsWith("_Local") And col.ColumnName <> "NewVersion" Then
                            Dim setting = My.Settings.Properties(col.ColumnName)
                            If setting IsNot Nothing Then
                                If setting.PropertyType.FullName.Equals("System.Collections.Specialized.StringCollection") Then
                                    Dim lista() As String = dr(col.ColumnName).ToString.Split(New String() {";"}, StringSplitOptions.None)
                                    Dim col_strings As New Specialized.StringCollection
                                    For i As Integer = 0 To lista.Length - 1
                                        col_strings.Add(lista(i).Replace(";", "&SEMICOLON"))
                                    Next
                                    My.Settings(col.ColumnName) = col_strings
                                ElseIf setting.PropertyType.Equals(dtProperties.Columns(col.ColumnName).DataType) Then
                                    My.Settings(col.ColumnName) = dr(col.ColumnName)
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' SALVATAGGIO DELLE SETTING DI SISTEMA SUL FILE .CONFIG
        ''' </summary>
        Private Shared Sub SaveGlobalSettings()
            Dim file As String = My.Application.Info.DirectoryPath & "\Settings.config"
            Dim ds As New DataSet()
            If My.Computer.FileSystem.FileExists(file) Then
                ds.ReadXml(file, System.Data.XmlReadMode.ReadSchema)
            End If
            ds.DataSetName = "Settings"
            Dim dt As DataTable = ds.Tables(My.Application.Info.AssemblyName.Replace(" ", "_"))
            If dt Is Nothing Then
                dt = New DataTable(My.Application.Info.AssemblyName.Replace(" ", "_"))
                ds.Tables.Add(dt)
            End If
            dt.Rows.Clear()
            dt.Columns.Clear()
            For Each item As Configuration.SettingsProperty In My.Settings.Properties
                If Not item.Name.EndsWith("_Local") And item.Name <> "NewVersion" Then
                    If item.PropertyType.FullName.Equals("System.Collections.Specialized.StringCollection") Then
                        dt.Columns.Add(item.Name, GetType(System.String))
                    Else
                        dt.Columns.Add(item.Name, item.PropertyType)
                    End If
                End If
            Next
            Dim row As DataRow = dt.NewRow
            dt.Rows.Add(row)
            For Each item As Configuration.SettingsProperty In My.Settings.Properties
                If Not item.Name.EndsWith("_Local") And item.Name <> "NewVersion" Then
                    If item.PropertyType.FullName.Equals("System.Collections.Specialized.StringCollection") Then
                        Dim str As String = String.Empty
                        Dim col_strings As Specialized.StringCollection = CType(My.Settings(item.Name), Specialized.StringCollection)
                        If col_strings IsNot Nothing Then
                            str = col_strings(0)
                            For i As Integer = 1 To col_strings.Count - 1
                                str &= ";" & col_strings(i).Replace(";", "&SEMICOLON")
                            Next
                        End If
                        row(item.Name) = str
                    Else
                        row(item.Name) = My.Settings(item.Name)
                    End If
                End If
            Next
            ds.WriteXml(file, System.Data.XmlWriteMode.WriteSchema)
        End Sub
        
        ''' <summary>
        ''' GESTIONE DEGLI UPGRADE TRA UNA VERSIONE E L'ALTRA
        ''' </summary>
        Private Shared versionChecked As Boolean

        Private Shared Sub CheckNewVersion()
            ' Mono raises SettingsLoaded again from Reload: the upgrade runs once.
            If versionChecked Then Return
            versionChecked = True
            If My.Settings.Properties("NewVersion") IsNot Nothing AndAlso CBool(My.Settings("NewVersion")) Then
                ' Effettuo l'upgrade delle settings
                My.Settings.Upgrade()
                My.Settings.Reload()
                My.Settings("NewVersion") = False
                
                If My.Settings.Properties("Language") IsNot Nothing AndAlso My.Settings.GetPreviousVersion("Language") Is Nothing AndAlso My.Computer.Info.InstalledUICulture.Name <> "it-IT" Then
                    My.Settings("Language") = 1
                End If
                
                LoadGlobalSettings()
                
                ' Salvo le settings
                My.Settings.Save()
            End If
        End Sub
        
        Private Shared Sub WriteLogSettings(ByVal ex As Exception)
            Dim message As String = "Date/Time: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbTab & vbTab
            message &= "Application: " & My.Application.Info.AssemblyName.Replace(" ", "_") & vbTab & vbTab
            message &= "Source: " & ex.Source & vbTab & vbTab
            message &= "Message: " & ex.Message & vbNewLine
            Dim path As String = My.Application.Info.DirectoryPath
            My.Computer.FileSystem.WriteAllText(path & "\Settings.log", message, True)
        End Sub
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.PC_Trace.My.MySettings
            Get
                Return Global.PC_Trace.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
