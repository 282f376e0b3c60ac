Imports System.Windows.Forms

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

#Region "Global Declarations"

    'the application name
    Private APPLICATION_NAME As String = My.Application.Info.Title & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

    'Serial numbers pointing transactionData

#End Region

#Region "Global Objects"

    ''' <summary>
    ''' System v 5.2
    ''' All parameters of the connected device
    ''' </summary>
    ''' <remarks>Only the Scales (device type 1) has more than one instance</remarks>
    Private deviceParameters(DEVICE_CONNECTION) As List(Of String)

    ''' <summary>
    ''' System v 4.7
    ''' </summary>
    ''' <remarks>Filled in SetScaleUnitParameters and used in 
    ''' SendDataToLoaderThread.</remarks>
    Private currentScale As Integer = -1

    ''' <summary>
    ''' An upper bound of 3 gives four flags, indices 0 to 3.
    ''' </summary>
    Private autoSyncArchives(3) As Boolean

    ''' <summary>
    ''' Used in SetScannerParameters to scan only one barcode per transaction.
    ''' </summary>
    ''' <remarks></remarks>
    Private scannerValidationCounter(7) As Integer

#End Region

    Private serialPort1 As New SerialConnection
    Private serialPort2 As New SerialConnection
    Private serialPort3 As New SerialConnection
    Private serialPort4 As New SerialConnection
    Private serialPort5 As New SerialConnection
    Private serialPort6 As New SerialConnection
    Private serialPort7 As New SerialConnection
    Private serialPort8 As New SerialConnection
    Private serialPort9 As New SerialConnection
    Private serialPort10 As New SerialConnection
    Private serialPort11 As New SerialConnection
    Private serialPort12 As New SerialConnection
    Private serialPort13 As New SerialConnection
    ''' <summary>
    ''' Must stay below the thirteen fields it lists: VB runs field initializers in declaration
    ''' order, so moving it higher would read them before they are assigned. Index 0 is serialPort1,
    ''' and the 13 entries match deviceStatus(12).
    ''' </summary>
    Private serialPort() As SerialConnection = New SerialConnection() {serialPort1, serialPort2, serialPort3, serialPort4, serialPort5, serialPort6, serialPort7, serialPort8, serialPort9, serialPort10, serialPort11, serialPort12, serialPort13}
    Private networkPort1 As New NetworkConnection
    Private networkPort2 As New NetworkConnection
    Private networkPort3 As New NetworkConnection
    Private networkPort4 As New NetworkConnection
    Private networkPort5 As New NetworkConnection
    Private networkPort6 As New NetworkConnection
    Private networkPort7 As New NetworkConnection
    Private networkPort8 As New NetworkConnection
    Private networkPort9 As New NetworkConnection
    Private networkPort10 As New NetworkConnection
    Private networkPort11 As New NetworkConnection
    Private networkPort12 As New NetworkConnection
    Private networkPort13 As New NetworkConnection
    ''' <summary>
    ''' Same ordering rule as serialPort(): this array must follow networkPort1 to networkPort13,
    ''' and index 0 is networkPort1.
    ''' </summary>
    Private networkPort() As NetworkConnection = New NetworkConnection() { _
       networkPort1, networkPort2, networkPort3, networkPort4, networkPort5, networkPort6, _
       networkPort7, networkPort8, networkPort9, networkPort10, networkPort11, networkPort12, _
       networkPort13}
    'True if the device of the corresponding oc index is enabled
    Private deviceStatus(12) As Integer

    ''' <summary>
    ''' v.4.6 Contains the last net weight transaction number transmitted 
    ''' by the scales (values 1 - 9999)
    ''' </summary>
    ''' <remarks>Gestione progressivi premuti senza pesi</remarks>
    Private scaleProgressive() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1}

    ''' <summary>
    ''' v.4.6 Contains the last net weight transaction number transmitted 
    ''' by the scales (values 1 - 9999)
    ''' </summary>
    ''' <remarks>Gestione progressivi premuti senza pesi</remarks>
    Private newProgressive() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1}

#Region "Scale"
    ''' <summary>
    ''' An upper bound of 8 gives nine slots, indices 0 to 8, one per scale, as in scaleProgressive.
    ''' </summary>
    Private scaleNet(8) As Decimal
    Private scaleTare(8) As Decimal
    Private scaleQuantity(8) As Integer
    Private scalePrice(8) As Decimal
    Private scaleAmount(8) As Decimal
    Private scaleIdProduct(8) As Decimal
    Private scaleIdCustomer(8) As Decimal
    'Read from eeprom
    Private scaleOperator() As String = {"", "", "", "", "", "", "", "", ""}
    'All false when production message is generated
    Private scaleStable(8) As Boolean
    ''' <summary>
    ''' Each of the nine scales defaults to 3 decimals until another value is written.
    ''' </summary>
    Private scaleDecimals() As Integer? = {3, 3, 3, 3, 3, 3, 3, 3, 3}
#End Region

    ''' <summary>
    ''' Each of the nine scale rows has columns 0 to 19.
    ''' </summary>
    Private transactionData(8, 19) As String
    ''' <summary>
    ''' This array has 13 entries, one per port index, unlike the nine-entry scale arrays. A value
    ''' of -1 is the unset default.
    ''' </summary>
    Private showTransaction() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1, -1, -1, -1}
    ''' <summary>
    ''' Starting from String.Empty rather than Nothing lets Length be read before any data has
    ''' arrived.
    ''' </summary>
    Private rxBuffer() As String = {String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty}
    ''' <summary>
    ''' There are nine entries, one per scale, and -1 is the unset default.
    ''' </summary>
    Private readTimeout() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1}
    Private idForTimeOut() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1}

    ''' <summary>
    ''' v4.7
    ''' Used to synchronize identifer - description for scales and printers
    ''' </summary>
    ''' <remarks>Add in the checkForAIs</remarks>
    Private AIList(,) As Object = {{"10", 22}, _
    {"11", 8}, _
    {"12", 8}, _
    {"13", 8}, _
    {"15", 8}, _
    {"17", 8}, _
    {"20", 4}, _
    {"21", 22}, _
    {"22", 31}, _
    {"240", 33}, _
    {"241", 33}, _
    {"242", 9}, _
    {"250", 33}, _
    {"251", 33}, _
    {"253", 33}, _
    {"254", 23}, _
    {"30", 10}, _
    {"393", 22}, _
    {"392", 19}, _
    {"391", 22}, _
    {"390", 19}, _
    {"37", 10}, _
    {"3", 10}, _
    {"400", 33}, _
    {"401", 33}, _
    {"402", 20}, _
    {"403", 33}, _
    {"41", 16}, _
    {"420", 23}, _
    {"421", 15}, _
    {"422", 6}, _
    {"423", 18}, _
    {"424", 6}, _
    {"425", 6}, _
    {"426", 6}, _
    {"7001", 17}, _
    {"7002", 34}, _
    {"7003", 14}, _
    {"703", 34}, _
    {"8001", 18}, _
    {"8002", 24}, _
    {"8003", 34}, _
    {"8004", 34}, _
    {"8005", 10}, _
    {"8006", 22}, _
    {"8007", 34}, _
    {"8008", 16}, _
    {"8018", 22}, _
    {"8020", 29}, _
    {"8100", 10}, _
    {"8101", 14}, _
    {"8102", 6}, _
    {"9", 32}}

    ''' <summary>
    ''' The field initializers above, including the port arrays, have already run when
    ''' InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        ' The language of the settings, and with it the culture, comes first: the data set made
        ' here takes the culture its filters and conversions use.
        My.LanguagesProperties.Languages.SetCurrent(My.Settings.Language)
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When components is Nothing, calling Dispose on it would throw, so it is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being inside Finally, the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
