' Exposes the form's stored window state, decimal count, description flag and save status as
' properties, and calls RequestSave whenever the form starts closing.
Partial Class FormArchivio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The setter only stores the value and does not change the form's actual WindowState.
    ''' </summary>
    Public Property FormState() As FormWindowState    'proprietà per accedere a fState
        Get
            Return Me.fState
        End Get
        Set(ByVal value As FormWindowState)
            Me.fState = value
        End Set
    End Property

    ''' <summary>
    ''' There is no setter, so code outside the class can read the save status but never change it.
    ''' </summary>
    Public ReadOnly Property Saved() As Boolean    'proprietà per accedere a fileSaved
        Get
            Return Me.fileSaved
        End Get
    End Property

    ''' <summary>
    ''' Any integer is stored without a range check, including negative values.
    ''' </summary>
    Public Property decimals() As Integer    'proprietà per accedere a currentDecimals
        Get
            Return Me.currentDecimals
        End Get
        Set(ByVal value As Integer)
            Me.currentDecimals = value
        End Set
    End Property

    Public Property Descriptions() As Boolean    'proprietà per accedere a descriptionsEnabled
        Get
            Return Me.descriptionsEnabled
        End Get
        Set(ByVal value As Boolean)
            Me.descriptionsEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' RequestSave gets no event arguments, so this handler itself never cancels the close.
    ''' </summary>
    Private Sub FormArchivio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RequestSave()
    End Sub
End Class
