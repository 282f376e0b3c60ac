' Declares the main window's controls together with the constant tables and form-level state used
' by its logic. The controls are a menu strip with File, Edit, View, Tools, Windows and Help
' menus, a status strip, and a table layout that hosts nine identical per-scale panels plus a
' larger current-scale panel showing net, tare, unit and stable status. The constants number
' thirteen devices (nine scales, then four scanners) by zero-based index, list the states of a
' send/receive exchange, and define single-letter command codes and ASCII framing characters. The
' private fields hold settings and runtime values at form scope, and each starts at its type's
' default (0, False, Nothing, MinValue or Zero) until assigned.
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form's non-visual components so that they can be disposed together with the form,
    ''' following the usual Windows Forms designer pattern.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Menu items are declared WithEvents so that handlers can bind to their events with Handles
    ''' clauses, and Friend scope makes them reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A single ToolTip instance serves every control, because the tip text is registered
    ''' separately for each control.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A ToolStripStatusLabel is a ToolStrip item rather than a Control, so it has to be hosted
    ''' inside a strip such as StatusStrip instead of being placed directly on the form.
    ''' </summary>
    Friend WithEvents LblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlBorderLeft As System.Windows.Forms.Panel
    Friend WithEvents PnlBorderRight As System.Windows.Forms.Panel
    Friend WithEvents PnlBorderBottom As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each of scales 1 to 9 gets the same six controls: panel, close button, group box, and name,
    ''' net and unit labels. The digits in these names run from 1 to 9, while SCALE_1..SCALE_9 run
    ''' from 0 to 8, so matching a control to a device index by its digit means subtracting one
    ''' (PnlScale9 goes with index 8).
    ''' </summary>
    Friend WithEvents TlpScale As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GrbScale1 As System.Windows.Forms.GroupBox
    Friend WithEvents PnlScale1 As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseScale1 As System.Windows.Forms.Button
    Friend WithEvents LblNetScale1 As System.Windows.Forms.Label
    Friend WithEvents LblUmScale1 As System.Windows.Forms.Label
    Friend WithEvents LblNameScale1 As System.Windows.Forms.Label
    Friend WithEvents PnlScale2 As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseScale2 As System.Windows.Forms.Button
    Friend WithEvents GrbScale2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblNameScale2 As System.Windows.Forms.Label
    Friend WithEvents LblNetScale2 As System.Windows.Forms.Label
    Friend WithEvents LblUmScale2 As System.Windows.Forms.Label
    Friend WithEvents PnlScale6 As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseScale6 As System.Windows.Forms.Button
    Friend WithEvents GrbScale6 As System.Windows.Forms.GroupBox
    Friend WithEvents LblNameScale6 As System.Windows.Forms.Label
    Friend WithEvents LblNetScale6 As System.Windows.Forms.Label
    Friend WithEvents LblUmScale6 As System.Windows.Forms.Label
    Friend WithEvents PnlScale5 As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseScale5 As System.Windows.Forms.Button
    Friend WithEvents GrbScale5 As System.Windows.Forms.GroupBox
    Friend WithEvents LblNameScale5 As System.Windows.Forms.Label
    Friend WithEvents LblNetScale5 As System.Windows.Forms.Label
    Friend WithEvents LblUmScale5 As System.Windows.Forms.Label
    Friend WithEvents PnlScale4 As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseScale4 As System.Windows.Forms.Button
    Friend WithEvents GrbScale4 As System.Windows.Forms.GroupBox
    Friend WithEvents LblNameScale4 As System.Windows.Forms.Label
    Friend WithEvents LblNetScale4 As System.Windows.Forms.Label
    Friend WithEvents LblUmScale4 As System.Windows.Forms.Label
    Friend WithEvents PnlScale3 As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseScale3 As System.Windows.Forms.Button
    Friend WithEvents GrbScale3 As System.Windows.Forms.GroupBox
    Friend WithEvents LblNameScale3 As System.Windows.Forms.Label
    Friend WithEvents LblNetScale3 As System.Windows.Forms.Label
    Friend WithEvents LblUmScale3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the numbered scale groups, the current-scale group also has tare value, tare unit and
    ''' tare caption labels, a stable label, and its own nested layout tables.
    ''' </summary>
    Friend WithEvents PnlCurrentScale As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseScale As System.Windows.Forms.Button
    Friend WithEvents GrbCurrentScale As System.Windows.Forms.GroupBox
    Friend WithEvents LblStable As System.Windows.Forms.Label
    Friend WithEvents LblNetScale As System.Windows.Forms.Label
    Friend WithEvents LblUmScale As System.Windows.Forms.Label
    Friend WithEvents LblNameScale As System.Windows.Forms.Label
    Friend WithEvents LblDescrTareScale As System.Windows.Forms.Label
    Friend WithEvents LblUmTareScale As System.Windows.Forms.Label
    Friend WithEvents LblTareScale As System.Windows.Forms.Label
    Friend WithEvents LblDescrNetScale As System.Windows.Forms.Label
    Friend WithEvents TlpCurrentScale As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpTareScale As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpTransaction As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDescrCountRecord As System.Windows.Forms.Label
    Friend WithEvents ConnectScale8MenuStrip As ToolStripMenuItem
    Friend WithEvents ConnectScale9MenuStrip As ToolStripMenuItem
    ''' <summary>
    ''' Scales 7 to 9 repeat the per-scale pattern used above, declared here with short type names.
    ''' </summary>
    Friend WithEvents PnlScale7 As Panel
    Friend WithEvents BtnCloseScale7 As Button
    Friend WithEvents GrbScale7 As GroupBox
    Friend WithEvents LblNameScale7 As Label
    Friend WithEvents LblNetScale7 As Label
    Friend WithEvents LblUmScale7 As Label
    Friend WithEvents PnlScale8 As Panel
    Friend WithEvents BtnCloseScale8 As Button
    Friend WithEvents GrbScale8 As GroupBox
    Friend WithEvents LblNameScale8 As Label
    Friend WithEvents LblNetScale8 As Label
    Friend WithEvents LblUmScale8 As Label
    Friend WithEvents PnlScale9 As Panel
    Friend WithEvents BtnCloseScale9 As Button
    Friend WithEvents GrbScale9 As GroupBox
    Friend WithEvents LblNameScale9 As Label
    Friend WithEvents LblNetScale9 As Label
    Friend WithEvents LblUmScale9 As Label

    ''' <summary>
    ''' These are matched as exact strings, so under the default binary comparison "on" or "Off"
    ''' equals neither constant.
    ''' </summary>
    Private Const DEVICE_OFF As String = "OFF"
    Private Const DEVICE_ON As String = "ON"

    ''' <summary>
    ''' Seven consecutive positions from 0 to 6, one for each device attribute; a table indexed by
    ''' device and by these positions needs MAX_DEVICES × 7 = 13 × 7 = 91 cells.
    ''' </summary>
    Private Const DEVICE_NAME As Integer = 0
    Private Const DEVICE_SERIAL As Integer = 1
    Private Const DEVICE_NETWORK As Integer = 2
    Private Const DEVICE_MODE As Integer = 3
    Private Const DEVICE_STATUS As Integer = 4
    Private Const DEVICE_USER As Integer = 5
    Private Const DEVICE_CONNECTION As Integer = 6

    ''' <summary>
    ''' Scales take indices 0–8 and scanners 9–12 with no gaps, and MAX_DEVICES = SCANNER_LAST + 1 =
    ''' 13. A loop From SCALE_1 To SCALE_LAST therefore visits nine scales, and one From SCANNER_1
    ''' To SCANNER_LAST visits four. Adding a device means moving the matching LAST constant and
    ''' MAX_DEVICES together and keeping every scanner after every scale.
    ''' </summary>
    Public Const SCALE_1 As Integer = 0
    Private Const SCALE_2 As Integer = 1
    Private Const SCALE_3 As Integer = 2
    Private Const SCALE_4 As Integer = 3
    Private Const SCALE_5 As Integer = 4
    Private Const SCALE_6 As Integer = 5
    Private Const SCALE_7 As Integer = 6
    Private Const SCALE_8 As Integer = 7
    Private Const SCALE_9 As Integer = 8
    Public Const SCALE_LAST As Integer = 8
    Private Const SCANNER_1 As Integer = 9
    Private Const SCANNER_2 As Integer = 10
    Private Const SCANNER_3 As Integer = 11
    Private Const SCANNER_4 As Integer = 12
    Public Const SCANNER_LAST As Integer = 12
    Public Const MAX_DEVICES As Integer = 13

    Public Const RANGE_MONTH As Integer = 0
    Public Const RANGE_YEAR As Integer = 1

    ''' <summary>
    ''' Disabled is 0, the Integer default, so an Integer mode holding these values reads as
    ''' disabled until it is set.
    ''' </summary>
    Private Const SYNC_DISABLED As Integer = 0
    Private Const SYNC_EVERY_DAY As Integer = 1
    Private Const SYNC_EVERY_WEEK As Integer = 2
    Private Const SYNC_EVERY_MONT As Integer = 3

    ''' <summary>
    ''' These are plain Integers with no unit attached; whatever consumes them decides the unit.
    ''' STATUS_INTERVAL is 2.5 times AUTOFILL_INTERVAL.
    ''' </summary>
    Private Const STATUS_INTERVAL As Integer = 5000
    Private Const SHOW_TRANSACTION_INTERVAL As Integer = 700
    Private Const AUTOFILL_INTERVAL As Integer = 2000

    ''' <summary>
    ''' Description text is capped at 12 rows in standard mode or 28 in expanded mode, each at most
    ''' 60 characters, which bounds the whole text at 720 or 1680 characters.
    ''' </summary>
    Public Const MAX_DESCRIPTION_ROWS_STD As Integer = 12
    Public Const MAX_DESCRIPTION_ROWS_EXP As Integer = 28
    Public Const MAX_DESCRIPTION_ROW_LEN As Integer = 60

    ''' <summary>
    ''' None of these fields has an initializer: Strings start as Nothing, Integers as 0 and
    ''' Booleans as False until code assigns them.
    ''' </summary>
    Private currentSeparator As String
    Private timeoutMsgStatus As Integer
    Private timeoutAutoFillDatabase As Integer
    Private countAutofill As Integer
    Private downPressed As Boolean
    Private upPressed As Boolean
    Private countUpDownPressed As Integer
    Private modeFromFreetext As Integer
    Private barcodePrefix As String
    Private inputModeValue As String
    Private outputModeValue As String
    Private freetextFromBarcode As Integer
    Private startBarcode As Integer
    Private lenBarcode As Integer
    ''' <summary>
    ''' Until assigned, startDateTime holds DateTime.MinValue and autoSyncTime holds TimeSpan.Zero.
    ''' </summary>
    Private startDateTime As DateTime
    Private autoSyncMode As Integer
    Private autoSyncMonthDay As Integer
    Private autoSyncWeekDay As Integer
    Private autoSyncTime As TimeSpan
    Private autoSyncFromMaster As Boolean
    Private holdAutoSync As Boolean
    Private adminUser As Boolean
    Private remoteDatabaseEnabled As Boolean
    Private masterProgram As Integer
    Private maxDescriptionRows As Integer
    Private scannerProgressiveRange As Integer
    Private scannerRemoteValidation As Integer
    Private scannerValidationPort As String
    Private scannerValidationTimeout As Integer

    ''' <summary>
    ''' TCP is 0, the Integer default, so an unset field that holds these values reads as TCP.
    ''' </summary>
    Private Const TCP As Integer = 0
    Private Const UDP As Integer = 1

    ''' <summary>
    ''' States run from 0 to 34 with no gaps. For each kind of data there is a SENDING/SENT or
    ''' GETTING/GOT pair, and the barcode group puts GOT (32) before SENDING (33). Equality tests
    ''' only need the values to be distinct, but any range comparison depends on this exact
    ''' numbering, so new states belong at the end. DISCONNECTED is 0, the Integer default.
    ''' </summary>
    Private Const DISCONNECTED As Integer = 0
    Private Const CONNECTING As Integer = 1
    Private Const CONNECTED As Integer = 2
    Private Const WEIGHT_SENDING As Integer = 3
    Private Const WEIGHT_GETTING As Integer = 4
    Private Const WEIGHT_GOT As Integer = 5
    Private Const TRANSACTION_SENDING As Integer = 6
    Private Const TRANSACTION_GETTING As Integer = 7
    Private Const TRANSACTION_GOT As Integer = 8
    Private Const DATA_TRANSACTION_SENDING As Integer = 9
    Private Const DATA_TRANSACTION_GETTING As Integer = 10
    Private Const DATA_TRANSACTION_GOT As Integer = 11
    Private Const PRODUCT_SENDING As Integer = 12
    Private Const PRODUCT_SENT As Integer = 13
    Private Const DESCRIPTION_SENDING As Integer = 14
    Private Const DESCRIPTION_SENT As Integer = 15
    Private Const CUSTOMER_SENDING As Integer = 16
    Private Const CUSTOMER_SENT As Integer = 17
    Private Const CATEGORY_SENDING As Integer = 18
    Private Const CATEGORY_SENT As Integer = 19
    Private Const FREETXT_SENDING As Integer = 20
    Private Const FREETXT_SENT As Integer = 21
    Private Const PRODUCT_GETTING As Integer = 22
    Private Const PRODUCT_GOT As Integer = 23
    Private Const DESCRIPTION_GETTING As Integer = 24
    Private Const DESCRIPTION_GOT As Integer = 25
    Private Const CUSTOMER_GETTING As Integer = 26
    Private Const CUSTOMER_GOT As Integer = 27
    Private Const CATEGORY_GETTING As Integer = 28
    Private Const CATEGORY_GOT As Integer = 29
    Private Const FREETXT_GETTING As Integer = 30
    Private Const FREETXT_GOT As Integer = 31
    Private Const BARCODE_GOT As Integer = 32
    Private Const BARCODE_SENDING As Integer = 33
    Private Const BARCODE_SENT As Integer = 34

    ''' <summary>
    ''' N/n and M/m differ only by case, so every comparison against these codes must stay
    ''' case-sensitive; a text-mode comparison would merge each pair.
    ''' </summary>
    Private Const CMD_PROGRAM As String = "H"
    Private Const CMD_WEIGHT_NO_EXP As String = "N"
    Private Const CMD_WEIGHT_WITH_EXP As String = "n"
    Private Const CMD_TRANSACTION_NO_EXP As String = "M"
    Private Const CMD_TRANSACTION_WITH_EXP As String = "m"
    Private Const CMD_SELECT As String = "S"
    Private Const CMD_READ As String = "R"
    Private Const CMD_WRITE As String = "W"
    Private Const CMD_PRODUCT As String = "A"
    Private Const CMD_DESCRIPTION As String = "D"
    Private Const CMD_CUSTOMER As String = "C"
    Private Const CMD_CATEGORY As String = "G"
    Private Const CMD_FREETXT As String = "T"

    ''' <summary>
    ''' These are the ASCII control characters STX, ACK, NAK, ETX, EOT and CR. The first three are
    ''' Strings, ready for concatenation, and the last three are Chars, which fit Char overloads
    ''' such as IndexOf or Split. Changing a type changes which overloads calls resolve to.
    ''' </summary>
    Private Const STX As String = ChrW(2)
    Private Const ACK As String = ChrW(6)
    Private Const NAK As String = ChrW(21)
    Private Const ETX As Char = ChrW(3)
    Private Const EOT As Char = ChrW(4)
    Private Const CR As Char = ChrW(13)

    ''' <summary>
    ''' Same value as AUTOFILL_INTERVAL, but kept as a separate constant so the two can change
    ''' independently.
    ''' </summary>
    Private Const READ_INTERVAL As Integer = 2000

    ''' <summary>
    ''' Folded into a single compile-time constant. It starts with a 12-character literal prefix,
    ''' followed by ChrW(6), the same character as ACK, and then a run of sequences each introduced
    ''' by ChrW(27), the ESC character.
    ''' </summary>
    Private Const SCANNER_DIRECT_VALIDATION_STR As String = "000000002AAA" & ChrW(6) &
        ChrW(27) & "[6q" & ChrW(27) & "[5q" & ChrW(27) & "[7q" & ChrW(27) & "[0q" & ChrW(27) & "[6q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[7q"
    ''' <summary>
    ''' Uses the same prefix and the same number of ESC-led sequences as the validation string. An
    ''' edit has to keep the value a constant expression, using only literals, ChrW with constant
    ''' arguments, and &amp;.
    ''' </summary>
    Private Const SCANNER_DIRECT_INVALIDATE_STR As String = "000000002AAA" & ChrW(6) &
        ChrW(27) & "[8q" & ChrW(27) & "[5q" & ChrW(27) & "[9q" & ChrW(27) & "[2q" & ChrW(27) & "[8q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" & ChrW(27) & "[5q" &
        ChrW(27) & "[9q"

    ''' <summary>
    ''' All start at their defaults: formTransmissionStatus is False and the Integer fields,
    ''' productPage included, are 0 until set.
    ''' </summary>
    Private connectionMode As Integer
    Private networkMode As Integer
    Private udpPort As Integer
    Private formTransmissionStatus As Boolean
    Private scaleMaster As Integer
    Private productPage As Integer
End Class
