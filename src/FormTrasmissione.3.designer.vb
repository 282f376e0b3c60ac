Partial Class FormTrasmissione
    Inherits System.Windows.Forms.Form
#Region "designer"

    Friend WithEvents TlpSubBar5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblSubBar5 As System.Windows.Forms.Label
    Friend WithEvents TlpRecord5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblRecord5 As System.Windows.Forms.Label
    Friend WithEvents LblDecsrTransmission5 As System.Windows.Forms.Label
    Friend WithEvents TlpStatus5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblScaleName5 As System.Windows.Forms.Label
    Friend WithEvents LblDescrTime5 As System.Windows.Forms.Label
    Friend WithEvents LblTime5 As System.Windows.Forms.Label
    Friend WithEvents LblPercentBar5 As System.Windows.Forms.Label
    Friend WithEvents LblDescrBar5 As System.Windows.Forms.Label
    Friend WithEvents LblDescrComplete5 As System.Windows.Forms.Label
    Friend WithEvents TlpBar5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTickBar5 As System.Windows.Forms.Label
    Friend WithEvents LblBar5 As System.Windows.Forms.Label
    Friend WithEvents TlpSubBar6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblSubBar6 As System.Windows.Forms.Label
    Friend WithEvents TlpRecord6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblRecord6 As System.Windows.Forms.Label
    Friend WithEvents LblDecsrTransmission6 As System.Windows.Forms.Label
    Friend WithEvents TlpStatus6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblScaleName6 As System.Windows.Forms.Label
    Friend WithEvents LblDescrTime6 As System.Windows.Forms.Label
    Friend WithEvents LblTime6 As System.Windows.Forms.Label
    Friend WithEvents LblPercentBar6 As System.Windows.Forms.Label
    Friend WithEvents LblDescrBar6 As System.Windows.Forms.Label
    Friend WithEvents LblDescrComplete6 As System.Windows.Forms.Label
    Friend WithEvents TlpBar6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTickBar6 As System.Windows.Forms.Label
    Friend WithEvents LblBar6 As System.Windows.Forms.Label
    Friend WithEvents PnlScale7 As System.Windows.Forms.Panel
    Friend WithEvents TlpStatus7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblScaleName7 As System.Windows.Forms.Label
    Friend WithEvents LblDescrTime7 As System.Windows.Forms.Label
    Friend WithEvents LblTime7 As System.Windows.Forms.Label
    Friend WithEvents LblPercentBar7 As System.Windows.Forms.Label
    Friend WithEvents LblDescrBar7 As System.Windows.Forms.Label
    Friend WithEvents LblDescrComplete7 As System.Windows.Forms.Label
    Friend WithEvents TlpRecord7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblRecord7 As System.Windows.Forms.Label
    Friend WithEvents LblDecsrTransmission7 As System.Windows.Forms.Label
    Friend WithEvents TlpSubBar7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblSubBar7 As System.Windows.Forms.Label
    Friend WithEvents TlpBar7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTickBar7 As System.Windows.Forms.Label
    Friend WithEvents LblBar7 As System.Windows.Forms.Label
    Friend WithEvents PnlScale8 As System.Windows.Forms.Panel
    Friend WithEvents TlpStatus8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblScaleName8 As System.Windows.Forms.Label
    Friend WithEvents LblDescrTime8 As System.Windows.Forms.Label
    Friend WithEvents LblTime8 As System.Windows.Forms.Label
    Friend WithEvents LblPercentBar8 As System.Windows.Forms.Label
    Friend WithEvents LblDescrBar8 As System.Windows.Forms.Label
    Friend WithEvents LblDescrComplete8 As System.Windows.Forms.Label
    Friend WithEvents TlpRecord8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblRecord8 As System.Windows.Forms.Label
    Friend WithEvents LblDecsrTransmission8 As System.Windows.Forms.Label
    Friend WithEvents TlpSubBar8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblSubBar8 As System.Windows.Forms.Label
    Friend WithEvents TlpBar8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTickBar8 As System.Windows.Forms.Label
    Friend WithEvents LblBar8 As System.Windows.Forms.Label
    Friend WithEvents PnlScale9 As System.Windows.Forms.Panel
    Friend WithEvents TlpStatus9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblScaleName9 As System.Windows.Forms.Label
    Friend WithEvents LblDescrTime9 As System.Windows.Forms.Label
    Friend WithEvents LblTime9 As System.Windows.Forms.Label
    Friend WithEvents LblPercentBar9 As System.Windows.Forms.Label
    Friend WithEvents LblDescrBar9 As System.Windows.Forms.Label
    Friend WithEvents LblDescrComplete9 As System.Windows.Forms.Label
    Friend WithEvents TlpRecord9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblRecord9 As System.Windows.Forms.Label
    Friend WithEvents LblDecsrTransmission9 As System.Windows.Forms.Label

#End Region

End Class
