''' <summary>
''' Holds two line-level records that XmlSerializer maps onto unnamed schema types in the xCBL 3.5
''' namespace: an allowance-or-charge entry and a tax entry. Each Decimal element has a matching
''' XmlIgnore Boolean named after it with a Specified suffix. The serializer writes the element only
''' when that flag is True, and it sets the flag when it reads the element, so a caller must set
''' both the value and its flag. Strings need no flag, because a string left as Nothing is simply
''' not written.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class ItemDetailLineAllowanceOrCharge

    Private codeField As String

    Private percentField As Decimal

    ''' <summary>
    ''' A Decimal cannot be Nothing, so this flag is what tells an absent Percent apart from an
    ''' explicit 0 after reading.
    ''' </summary>
    Private percentFieldSpecified As Boolean

    Private monetaryAmountField As Decimal

    Private monetaryAmountFieldSpecified As Boolean

    Private quantityField As Decimal

    ''' <summary>
    ''' Quantity appears only on this line-level entry. Like the other flags, this one starts False,
    ''' so a new instance writes no Quantity until the flag is set True.
    ''' </summary>
    Private quantityFieldSpecified As Boolean

    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set(value As String)
            Me.codeField = value
        End Set
    End Property

    Public Property Percent() As Decimal
        Get
            Return Me.percentField
        End Get
        Set(value As Decimal)
            Me.percentField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still finds it through
    ''' the Percent name. For example, Percent = 5 with PercentSpecified left False writes no
    ''' Percent element, and reading that XML back gives 0 and False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PercentSpecified() As Boolean
        Get
            Return Me.percentFieldSpecified
        End Get
        Set(value As Boolean)
            Me.percentFieldSpecified = value
        End Set
    End Property

    Public Property MonetaryAmount() As Decimal
        Get
            Return Me.monetaryAmountField
        End Get
        Set(value As Decimal)
            Me.monetaryAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property MonetaryAmountSpecified() As Boolean
        Get
            Return Me.monetaryAmountFieldSpecified
        End Get
        Set(value As Boolean)
            Me.monetaryAmountFieldSpecified = value
        End Set
    End Property

    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set(value As Decimal)
            Me.quantityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property QuantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set(value As Boolean)
            Me.quantityFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Line-level tax entry with the same members as OrderHeaderTax. It is a separate class, so a
''' change to one does not reach the other.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class ItemDetailTax

    Private taxTypeField As String

    ''' <summary>
    ''' TaxPercent has no Specified partner, so it is always written, as 0 when it was never set.
    ''' </summary>
    Private taxPercentField As Decimal

    Private taxableAmountField As Decimal

    ''' <summary>
    ''' Set this True together with TaxableAmount, or the amount is dropped on write even though the
    ''' property holds it.
    ''' </summary>
    Private taxableAmountFieldSpecified As Boolean

    Private taxAmountField As Decimal

    Private taxAmountFieldSpecified As Boolean

    Private taxFreeTextField As String

    Public Property TaxType() As String
        Get
            Return Me.taxTypeField
        End Get
        Set(value As String)
            Me.taxTypeField = value
        End Set
    End Property

    Public Property TaxPercent() As Decimal
        Get
            Return Me.taxPercentField
        End Get
        Set(value As Decimal)
            Me.taxPercentField = value
        End Set
    End Property

    Public Property TaxableAmount() As Decimal
        Get
            Return Me.taxableAmountField
        End Get
        Set(value As Decimal)
            Me.taxableAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TaxableAmountSpecified() As Boolean
        Get
            Return Me.taxableAmountFieldSpecified
        End Get
        Set(value As Boolean)
            Me.taxableAmountFieldSpecified = value
        End Set
    End Property

    Public Property TaxAmount() As Decimal
        Get
            Return Me.taxAmountField
        End Get
        Set(value As Decimal)
            Me.taxAmountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TaxAmountSpecified() As Boolean
        Get
            Return Me.taxAmountFieldSpecified
        End Get
        Set(value As Boolean)
            Me.taxAmountFieldSpecified = value
        End Set
    End Property

    Public Property TaxFreeText() As String
        Get
            Return Me.taxFreeTextField
        End Get
        Set(value As String)
            Me.taxFreeTextField = value
        End Set
    End Property
End Class
