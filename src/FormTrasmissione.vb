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

End Class
