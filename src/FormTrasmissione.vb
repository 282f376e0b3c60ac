<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormTrasmissione
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TlpSubBar9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblSubBar9 As System.Windows.Forms.Label
    Friend WithEvents TlpBar9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTickBar9 As System.Windows.Forms.Label
    Friend WithEvents LblBar9 As System.Windows.Forms.Label

    ''' <summary>
    ''' The three connection states are plain Integers compared by value. Any variable holding a
    ''' state should contain only 0, 1 or 2, and the three values must stay distinct.
    ''' </summary>
    Private Const DISCONNECTED As Integer = 0
    Private Const CONNECTING As Integer = 1
    Private Const CONNECTED As Integer = 2

    ''' <summary>
    ''' Starts at 0. With / two Integers give a Double, so a zero total yields NaN or Infinity,
    ''' while \ throws DivideByZeroException. With a nonzero total, 45 of 180 records gives 45 / 180
    ''' * 100 = 25 percent.
    ''' </summary>
    Private totalRecords As Integer
    ''' <summary>
    ''' Starts at 0, with the same division rules as totalRecords.
    ''' </summary>
    Private totalSubRecords As Integer
    ''' <summary>
    ''' A Date field starts at Date.MinValue, so an elapsed time taken from it before it is set
    ''' spans almost two thousand years.
    ''' </summary>
    Private timeStart As Date

    ''' <summary>
    ''' Records selected for the whole transfer; a scale's RecordCounter past it marks its list as finished.
    ''' </summary>
    Public Property MaxRecords As Integer
        Get
            Return totalRecords
        End Get
        Set(value As Integer)
            totalRecords = value
        End Set
    End Property

    ''' <summary>
    ''' Steps of each record: 1, or the description rows when descriptions travel too.
    ''' </summary>
    Public Property MaxSubRecords As Integer
        Get
            Return totalSubRecords
        End Get
        Set(value As Integer)
            totalSubRecords = value
        End Set
    End Property

    Public Property StartTime As Date
        Get
            Return timeStart
        End Get
        Set(value As Date)
            timeStart = value
        End Set
    End Property

End Class
