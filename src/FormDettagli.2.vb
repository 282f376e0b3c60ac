' Exposes the form's totals, display settings and item values to other code through properties,
' each of which wraps a single backing field. Twelve read-only properties return the input, output
' and overall totals for tare, net, quantity and amount, so callers can read them but never assign
' them. Twenty-three read/write Integer properties hold display settings, and the item properties
' carry individual values. Product, customer and free-text values are reached through an Integer
' index. No property computes, validates or raises anything: each getter returns its field and
' each setter overwrites it.
Partial Public Class FormDettagli
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni controlli"
#End Region

#Region "Dichiarazione variabili"

#End Region

#Region "Proprietà tabella"
    ''' <summary>
    ''' Total input tare
    ''' </summary>
    Public ReadOnly Property InputTare() As Decimal
        Get
            ' Returns the stored figure as it is. Because the property is ReadOnly, code outside
            ' the class has no way to change it, so only code inside the class can alter the
            ' total.
            Return totInputTare
        End Get
    End Property

    ''' <summary>
    ''' Total input net
    ''' </summary>
    Public ReadOnly Property InputNet() As Decimal
        Get
            Return totInputNet
        End Get
    End Property

    ''' <summary>
    ''' Total input quantity
    ''' </summary>
    Public ReadOnly Property InputQuantity() As Integer
        Get
            ' Quantity totals are Integer, while tare, net and amount are Decimal. A Decimal total
            ' such as 12.5 keeps its fraction, but a quantity can only hold whole counts.
            Return totInputQuantity
        End Get
    End Property

    ''' <summary>
    ''' Total input amount
    ''' </summary>
    Public ReadOnly Property InputAmount() As Decimal
        Get
            ' Decimal keeps exact base-ten values, so adding 0.10 three times gives exactly 0.30,
            ' with none of the rounding drift that Double would show.
            Return totInputAmount
        End Get
    End Property

    ''' <summary>
    ''' Total output tare
    ''' </summary>
    Public ReadOnly Property OutputTare() As Decimal
        Get
            Return totOutputTare
        End Get
    End Property

    ''' <summary>
    ''' Total output net
    ''' </summary>
    Public ReadOnly Property OutputNet() As Decimal
        Get
            Return totOutputNet
        End Get
    End Property

    ''' <summary>
    ''' Total output quantity
    ''' </summary>
    Public ReadOnly Property OutputQuantity() As Integer
        Get
            Return totOutputQuantity
        End Get
    End Property

    ''' <summary>
    ''' Total output amount
    ''' </summary>
    Public ReadOnly Property OutputAmount() As Decimal
        Get
            Return totOutputAmount
        End Get
    End Property

    ''' <summary>
    ''' Total tare
    ''' </summary>
    Public ReadOnly Property TotalTare() As Decimal
        Get
            ' The Total group reads its own totResult fields instead of combining input and output
            ' on the spot. It therefore shows whatever those fields last held and is not
            ' recalculated on each read.
            Return totResultTare
        End Get
    End Property

    ''' <summary>
    ''' Total net
    ''' </summary>
    Public ReadOnly Property TotalNet() As Decimal
        Get
            Return totResultNet
        End Get
    End Property

    ''' <summary>
    ''' Total quantity
    ''' </summary>
    Public ReadOnly Property TotalQuantity() As Integer
        Get
            ' As an Integer this total cannot go past 2,147,483,647; the limit applies wherever
            ' the field is assigned, not in this getter.
            Return totResultQuantity
        End Get
    End Property

    ''' <summary>
    ''' Total amount
    ''' </summary>
    Public ReadOnly Property TotalAmount() As Decimal
        Get
            Return totResultAmount
        End Get
    End Property
#End Region

#Region "Proprietà visualizzazione"
    ''' <summary>
    ''' Visualize scale
    ''' </summary>
    Public Property visualScale() As Integer
        Get
            ' Display settings are plain Integer values with no range check. The setter accepts
            ' any number, negatives included, and the getter returns it unchanged.
            Return checkScale
        End Get
        Set(ByVal Value As Integer)
            ' Storing the value does not redraw or refresh anything by itself; the setting takes
            ' effect only when code reads it back.
            checkScale = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize user
    ''' </summary>
    Public Property visualUser() As Integer
        Get
            Return checkUser
        End Get
        Set(ByVal Value As Integer)
            checkUser = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize In/out
    ''' </summary>
    Public Property visualInOut() As Integer
        Get
            Return checkInOut
        End Get
        Set(ByVal Value As Integer)
            checkInOut = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize per unit
    ''' </summary>
    Public Property visualPerUnit() As Integer
        Get
            Return checkPerUnit
        End Get
        Set(ByVal Value As Integer)
            checkPerUnit = Value
        End Set
    End Property


    ''' <summary>
    ''' Visualize net
    ''' </summary>
    Public Property visualNet() As Integer
        Get
            Return checkNet
        End Get
        Set(ByVal Value As Integer)
            checkNet = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize tare
    ''' </summary>
    Public Property visualTare() As Integer
        Get
            Return checkTare
        End Get
        Set(ByVal Value As Integer)
            checkTare = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize gross
    ''' </summary>
    Public Property visualGross() As Integer
        Get
            Return checkGross
        End Get
        Set(ByVal Value As Integer)
            checkGross = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize quantity
    ''' </summary>
    Public Property visualQuantity() As Integer
        Get
            Return checkQuantity
        End Get
        Set(ByVal Value As Integer)
            checkQuantity = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize progressive
    ''' </summary>
    Public Property visualProgressive() As Integer
        Get
            Return checkProgressive
        End Get
        Set(ByVal Value As Integer)
            checkProgressive = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize price/amount
    ''' </summary>
    Public Property visualPriceAmount() As Integer
        Get
            ' The setter parameter is spelled value here and Value elsewhere. Visual Basic is
            ' case-insensitive, so the two behave the same.
            Return checkPriceAmount
        End Get
        Set(ByVal value As Integer)
            checkPriceAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Visualize category
    ''' </summary>
    Public Property visualCategory() As Integer
        Get
            Return checkCategory
        End Get
        Set(ByVal Value As Integer)
            checkCategory = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize product
    ''' </summary>
    Public Property visualProduct() As Integer
        Get
            Return checkProduct
        End Get
        Set(ByVal Value As Integer)
            checkProduct = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize customer
    ''' </summary>
    Public Property visualCustomer() As Integer
        Get
            Return checkCustomer
        End Get
        Set(ByVal Value As Integer)
            checkCustomer = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 01
    ''' </summary>
    Public Property visualFreetext01() As Integer
        Get
            ' Each free-text setting is its own named property, while the text itself is read
            ' through the single indexed FreetextItem. Nothing here ties visualFreetext01 to any
            ' particular FreetextItem index.
            Return checkFreetext01
        End Get
        Set(ByVal Value As Integer)
            checkFreetext01 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 02
    ''' </summary>
    Public Property visualFreetext02() As Integer
        Get
            Return checkFreetext02
        End Get
        Set(ByVal Value As Integer)
            checkFreetext02 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 03
    ''' </summary>
    Public Property visualFreetext03() As Integer
        Get
            Return checkFreetext03
        End Get
        Set(ByVal Value As Integer)
            checkFreetext03 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 04
    ''' </summary>
    Public Property visualFreetext04() As Integer
        Get
            Return checkFreetext04
        End Get
        Set(ByVal Value As Integer)
            checkFreetext04 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 05
    ''' </summary>
    Public Property visualFreetext05() As Integer
        Get
            Return checkFreetext05
        End Get
        Set(ByVal Value As Integer)
            checkFreetext05 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 06
    ''' </summary>
    Public Property visualFreetext06() As Integer
        Get
            Return checkFreetext06
        End Get
        Set(ByVal Value As Integer)
            checkFreetext06 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 07
    ''' </summary>
    Public Property visualFreetext07() As Integer
        Get
            Return checkFreetext07
        End Get
        Set(ByVal Value As Integer)
            checkFreetext07 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 08
    ''' </summary>
    Public Property visualFreetext08() As Integer
        Get
            Return checkFreetext08
        End Get
        Set(ByVal Value As Integer)
            checkFreetext08 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 09
    ''' </summary>
    Public Property visualFreetext09() As Integer
        Get
            Return checkFreetext09
        End Get
        Set(ByVal Value As Integer)
            checkFreetext09 = Value
        End Set
    End Property

    ''' <summary>
    ''' Visualize freetext 10
    ''' </summary>
    Public Property visualFreetext10() As Integer
        Get
            Return checkFreetext10
        End Get
        Set(ByVal Value As Integer)
            ' Like the other nine, this setter stores the number as given and does not check it
            ' against the other free-text settings.
            checkFreetext10 = Value
        End Set
    End Property
#End Region

#Region "Proprietà oggetto"
    ''' <summary>
    ''' Scale
    ''' </summary>
    Public Property ScaleItem() As Integer
        Get
            ' The scale is held as an Integer, while the user, in/out and per-unit items below are
            ' strings, so callers must convert to match each type.
            Return itemScale
        End Get
        Set(ByVal Value As Integer)
            itemScale = Value
        End Set
    End Property

    ''' <summary>
    ''' User
    ''' </summary>
    Public Property UserItem() As String
        Get
            ' The setter stores the string reference as given, with no trimming or checking, so an
            ' empty string or Nothing passes through unchanged.
            Return itemUser
        End Get
        Set(ByVal Value As String)
            itemUser = Value
        End Set
    End Property

    ''' <summary>
    ''' In/out
    ''' </summary>
    Public Property InOutItem() As String
        Get
            Return itemInOut
        End Get
        Set(ByVal Value As String)
            itemInOut = Value
        End Set
    End Property

    ''' <summary>
    ''' Per unit
    ''' </summary>
    Public Property PerUnitItem() As String
        Get
            Return itemPerUnit
        End Get
        Set(ByVal Value As String)
            itemPerUnit = Value
        End Set
    End Property

    ''' <summary>
    ''' Category code or name
    ''' </summary>
    Public Property CategoryItem() As String
        Get
            ' A single string serves for the category, with no separate code and name slots,
            ' unlike the indexed product and customer properties.
            Return itemCategory
        End Get
        Set(ByVal Value As String)
            itemCategory = Value
        End Set
    End Property

    ''' <summary>
    ''' Product code or name
    ''' </summary>
    Default Public Property ProductItem(ByVal codeOrName As Integer) As String
        Get
            ' Being the Default property, it lets callers write frm(i) instead of
            ' frm.ProductItem(i). The index goes straight to itemProduct without a check, so the
            ' valid range is whatever itemProduct allows, and a bad index fails in that lookup.
            Return itemProduct(codeOrName)
        End Get
        Set(ByVal Value As String)
            ' Writing replaces only the entry at codeOrName; the other entries of itemProduct stay
            ' as they were.
            itemProduct(codeOrName) = Value
        End Set
    End Property

    ''' <summary>
    ''' Customer code or name
    ''' </summary>
    Public Property CustomerItem(ByVal codeOrName As Integer) As String
        Get
            ' Uses the same codeOrName index as ProductItem. This property is not the default, so
            ' callers must name it, as in frm.CustomerItem(i).
            Return itemCustomer(codeOrName)
        End Get
        Set(ByVal Value As String)
            itemCustomer(codeOrName) = Value
        End Set
    End Property

    ''' <summary>
    ''' Freetext
    ''' </summary>
    Public Property FreetextItem(ByVal number As Integer) As String
        Get
            ' The number is passed to itemFreetext unchanged. Whether index 0 or 1 is the first
            ' slot depends on itemFreetext, not on this property.
            Return itemFreetext(number)
        End Get
        Set(ByVal Value As String)
            itemFreetext(number) = Value
        End Set
    End Property

    ''' <summary>
    ''' Form state
    ''' </summary>
    Public Property FormState() As System.Windows.Forms.FormWindowState
        Get
            ' Holds a FormWindowState value apart from the form's own WindowState. Reading it
            ' returns the stored field and does not query the window.
            Return fState
        End Get
        Set(ByVal Value As System.Windows.Forms.FormWindowState)
            ' Assigning here does not minimize, maximize or restore the window. The value has an
            ' effect only where it is copied into WindowState.
            fState = Value
        End Set
    End Property
#End Region

End Class
