' Defines the parts nested in an order header, plus the order summary and its totals, as plain
' property bags that XmlSerializer maps to the xCBL 3.5 namespace. AnonymousType gives most
' classes an unnamed schema type, and OrderSummary also carries XmlRoot so it has a root element
' of its own. No member computes or checks anything; each property only stores what the caller or
' the serializer assigns. Each Date, Decimal or Integer member comes with an XmlIgnore Boolean
' named with a Specified suffix, which the serializer reads to decide whether to write the element
' and sets when it reads one back. Strings, arrays and object references are left out when
' Nothing.
Imports System.Xml.Serialization

''' <summary>
''' Optional dates for the order. Each date has a Specified flag because a Date that was never set
''' holds Date.MinValue rather than Nothing, and that value would otherwise be written as if it were
''' real.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderOtherOrderDates

    ''' <summary>
    ''' No DataType attribute narrows this to a date, so it is written in xs:dateTime form; a time
    ''' of day set on the value goes into the XML with it.
    ''' </summary>
    Private deliveryDateField As Date

    ''' <summary>
    ''' Set this True alongside DeliveryDate for the date to appear. On read, the serializer sets it
    ''' True only when a DeliveryDate element is present.
    ''' </summary>
    Private deliveryDateFieldSpecified As Boolean

    Private lastAcceptableDeliveryDateField As Date

    ''' <summary>
    ''' Each date has its own flag, so the three dates can be present or absent independently, for
    ''' example a pickup date with no delivery dates.
    ''' </summary>
    Private lastAcceptableDeliveryDateFieldSpecified As Boolean

    Private pickupDateField As Date

    Private pickupDateFieldSpecified As Boolean

    Public Property DeliveryDate() As Date
        Get
            Return Me.deliveryDateField
        End Get
        Set(value As Date)
            Me.deliveryDateField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer pairs this flag with DeliveryDate by name, so renaming either property breaks
    ''' the pairing and the date is then always written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property DeliveryDateSpecified() As Boolean
        Get
            Return Me.deliveryDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.deliveryDateFieldSpecified = value
        End Set
    End Property

    Public Property LastAcceptableDeliveryDate() As Date
        Get
            Return Me.lastAcceptableDeliveryDateField
        End Get
        Set(value As Date)
            Me.lastAcceptableDeliveryDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastAcceptableDeliveryDateSpecified() As Boolean
        Get
            Return Me.lastAcceptableDeliveryDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastAcceptableDeliveryDateFieldSpecified = value
        End Set
    End Property

    Public Property PickupDate() As Date
        Get
            Return Me.pickupDateField
        End Get
        Set(value As Date)
            Me.pickupDateField = value
        End Set
    End Property

    ''' <summary>
    ''' For example, PickupDate set to a real date with PickupDateSpecified left False writes no
    ''' PickupDate element, and reading that XML back returns Date.MinValue with the flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PickupDateSpecified() As Boolean
        Get
            Return Me.pickupDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.pickupDateFieldSpecified = value
        End Set
    End Property

End Class

''' <summary>
''' Buyer party data stored only as strings, so no Specified flags are needed: a property left
''' Nothing writes no element and reads back as Nothing. DebuggerStepThrough makes the debugger step
''' over these accessors.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderBuyerInformation

    ''' <summary>
    ''' Kept as a string, so leading zeros in a code survive a round trip; nothing here checks its
    ''' length or content.
    ''' </summary>
    Private eANCodeField As String

    Private internalCodeField As String

    Private nameField As String

    Private streetField As String

    Private cityField As String

    Private postalCodeField As String

    Private countryField As String

    Private departmentField As String

    ''' <summary>
    ''' Only the buyer has this field; the seller and delivery-place classes share the other fields
    ''' but not this one.
    ''' </summary>
    Private sellingDepartmentField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(value As String)
            Me.eANCodeField = value
        End Set
    End Property

    Public Property InternalCode() As String
        Get
            Return Me.internalCodeField
        End Get
        Set(value As String)
            Me.internalCodeField = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            Me.nameField = value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(value As String)
            Me.streetField = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(value As String)
            Me.cityField = value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(value As String)
            Me.postalCodeField = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
        End Set
    End Property

    Public Property Department() As String
        Get
            Return Me.departmentField
        End Get
        Set(value As String)
            Me.departmentField = value
        End Set
    End Property

    Public Property SellingDepartment() As String
        Get
            Return Me.sellingDepartmentField
        End Get
        Set(value As String)
            Me.sellingDepartmentField = value
        End Set
    End Property
End Class

''' <summary>
''' Has the same fields as OrderHeaderBuyerInformation except SellingDepartment. The two classes are
''' unrelated types, so code that fills both has to assign each property separately.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderSellerInformation

    Private eANCodeField As String

    Private internalCodeField As String

    Private nameField As String

    Private streetField As String

    Private cityField As String

    Private postalCodeField As String

    Private countryField As String

    Private departmentField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(value As String)
            Me.eANCodeField = value
        End Set
    End Property

    Public Property InternalCode() As String
        Get
            Return Me.internalCodeField
        End Get
        Set(value As String)
            Me.internalCodeField = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            Me.nameField = value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(value As String)
            Me.streetField = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(value As String)
            Me.cityField = value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(value As String)
            Me.postalCodeField = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
        End Set
    End Property

    Public Property Department() As String
        Get
            Return Me.departmentField
        End Get
        Set(value As String)
            Me.departmentField = value
        End Set
    End Property
End Class

''' <summary>
''' Delivery-place party. Besides the shared code, name and address fields, it adds PortOfDischarge,
''' and PostalCode is declared before City here, unlike in the buyer and seller classes.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderDeliveryPlaceInformation

    Private eANCodeField As String

    Private internalCodeField As String

    Private nameField As String

    Private streetField As String

    Private postalCodeField As String

    Private cityField As String

    Private countryField As String

    Private departmentField As String

    ''' <summary>
    ''' Free text like every other member of this class; nothing ties it to the values in
    ''' OrderHeaderTransportInformation.
    ''' </summary>
    Private portOfDischargeField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(value As String)
            Me.eANCodeField = value
        End Set
    End Property

    Public Property InternalCode() As String
        Get
            Return Me.internalCodeField
        End Get
        Set(value As String)
            Me.internalCodeField = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            Me.nameField = value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(value As String)
            Me.streetField = value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(value As String)
            Me.postalCodeField = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(value As String)
            Me.cityField = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
        End Set
    End Property

    Public Property Department() As String
        Get
            Return Me.departmentField
        End Get
        Set(value As String)
            Me.departmentField = value
        End Set
    End Property

    Public Property PortOfDischarge() As String
        Get
            Return Me.portOfDischargeField
        End Get
        Set(value As String)
            Me.portOfDischargeField = value
        End Set
    End Property
End Class

''' <summary>
''' Smaller party record with no InternalCode or Department; it stores only a code, a name and four
''' address strings.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderBillToPartyInformation

    Private eANCodeField As String

    Private nameField As String

    Private streetField As String

    Private postalCodeField As String

    Private cityField As String

    Private countryField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(value As String)
            Me.eANCodeField = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            Me.nameField = value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(value As String)
            Me.streetField = value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(value As String)
            Me.postalCodeField = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(value As String)
            Me.cityField = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
        End Set
    End Property
End Class

''' <summary>
''' Mixes two strings with one optional date, so PaymentDate is the only member that needs a
''' Specified flag.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderPaymentInstructions

    Private paymentMethodField As String

    ''' <summary>
    ''' Written in xs:dateTime form like the other dates here; it holds Date.MinValue until it is
    ''' assigned.
    ''' </summary>
    Private paymentDateField As Date

    ''' <summary>
    ''' Leaving this False while PaymentMethod or PaymentTerm is set writes those strings without
    ''' any date.
    ''' </summary>
    Private paymentDateFieldSpecified As Boolean

    Private paymentTermField As String

    Public Property PaymentMethod() As String
        Get
            Return Me.paymentMethodField
        End Get
        Set(value As String)
            Me.paymentMethodField = value
        End Set
    End Property

    Public Property PaymentDate() As Date
        Get
            Return Me.paymentDateField
        End Get
        Set(value As Date)
            Me.paymentDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property PaymentDateSpecified() As Boolean
        Get
            Return Me.paymentDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.paymentDateFieldSpecified = value
        End Set
    End Property

    Public Property PaymentTerm() As String
        Get
            Return Me.paymentTermField
        End Get
        Set(value As String)
            Me.paymentTermField = value
        End Set
    End Property
End Class

''' <summary>
''' Minimal party record holding only a code and a name, both left out when Nothing.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderShipFromParty

    Private eANCodeField As String

    Private nameField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(value As String)
            Me.eANCodeField = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            Me.nameField = value
        End Set
    End Property
End Class

''' <summary>
''' Two free-text strings. An instance whose two properties are both Nothing still serializes as an
''' empty element wherever it is written.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderTransportInformation

    Private typeOfTransportField As String

    Private transportIDField As String

    Public Property TypeOfTransport() As String
        Get
            Return Me.typeOfTransportField
        End Get
        Set(value As String)
            Me.typeOfTransportField = value
        End Set
    End Property

    Public Property TransportID() As String
        Get
            Return Me.transportIDField
        End Get
        Set(value As String)
            Me.transportIDField = value
        End Set
    End Property
End Class

''' <summary>
''' Wrapper whose only job is to hold the repeated allowance-or-charge entries under one parent
''' element.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderInvoiceAllowancesOrCharges

    Private invoiceAllowanceOrChargeField() As OrderHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge

    ''' <summary>
    ''' XmlElement on an array writes one InvoiceAllowanceOrCharge element per entry directly inside
    ''' the wrapper; a Nothing or empty array leaves the wrapper element with no children.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InvoiceAllowanceOrCharge")> _
    Public Property InvoiceAllowanceOrCharge() As OrderHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge()
        Get
            Return Me.invoiceAllowanceOrChargeField
        End Get
        Set(value As OrderHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge())
            Me.invoiceAllowanceOrChargeField = value
        End Set
    End Property
End Class

''' <summary>
''' Header-level allowance or charge with the same Code, Percent and MonetaryAmount layout as
''' ItemDetailLineAllowanceOrCharge, but with no Quantity.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge

    Private codeField As String

    Private percentField As Decimal

    ''' <summary>
    ''' Percent and MonetaryAmount have separate flags, so an entry may carry either, both or
    ''' neither; nothing here enforces one choice.
    ''' </summary>
    Private percentFieldSpecified As Boolean

    Private monetaryAmountField As Decimal

    ''' <summary>
    ''' For example, MonetaryAmount = 25 with MonetaryAmountSpecified True and PercentSpecified
    ''' False writes MonetaryAmount, and Code if it is set, but no Percent element.
    ''' </summary>
    Private monetaryAmountFieldSpecified As Boolean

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
End Class

''' <summary>
''' Header-level tax with the same members as ItemDetailTax. It is a distinct class that the
''' serializer maps by its own attributes.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderHeaderTax

    Private taxTypeField As String

    ''' <summary>
    ''' As in ItemDetailTax, TaxPercent has no Specified flag, so it is always written, as 0 when
    ''' unset. TaxableAmount and TaxAmount are left out unless their flags are True.
    ''' </summary>
    Private taxPercentField As Decimal

    Private taxableAmountField As Decimal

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

''' <summary>
''' Summary block that can also be a document root. System.Serializable here is the short form of
''' the SerializableAttribute used on the other classes, and it marks the private fields, flags
''' included, for runtime serialization. Counts and totals are stored exactly as assigned, and
''' nothing here checks them against the order lines.
''' </summary>
<System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=False)> _
Public Class OrderSummary

    ''' <summary>
    ''' An Integer, so a value in the XML outside the Integer range fails deserialization. Like the
    ''' Decimal members, it is written only when NumberOfLinesSpecified is True.
    ''' </summary>
    Private numberOfLinesField As Integer

    Private numberOfLinesFieldSpecified As Boolean

    ''' <summary>
    ''' Decimal, unlike NumberOfLines, so fractional totals such as 12.5 are kept exactly.
    ''' </summary>
    Private totalQuantityOfGoodsField As Decimal

    Private totalQuantityOfGoodsFieldSpecified As Boolean

    ''' <summary>
    ''' A reference, so it has no flag. A Nothing OrderTotals leaves out the whole totals element,
    ''' while an instance with all three of its flags False writes an empty one.
    ''' </summary>
    Private orderTotalsField As OrderSummaryOrderTotals

    Public Property NumberOfLines() As Integer
        Get
            Return Me.numberOfLinesField
        End Get
        Set(value As Integer)
            Me.numberOfLinesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property NumberOfLinesSpecified() As Boolean
        Get
            Return Me.numberOfLinesFieldSpecified
        End Get
        Set(value As Boolean)
            Me.numberOfLinesFieldSpecified = value
        End Set
    End Property

    Public Property TotalQuantityOfGoods() As Decimal
        Get
            Return Me.totalQuantityOfGoodsField
        End Get
        Set(value As Decimal)
            Me.totalQuantityOfGoodsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TotalQuantityOfGoodsSpecified() As Boolean
        Get
            Return Me.totalQuantityOfGoodsFieldSpecified
        End Get
        Set(value As Boolean)
            Me.totalQuantityOfGoodsFieldSpecified = value
        End Set
    End Property

    Public Property OrderTotals() As OrderSummaryOrderTotals
        Get
            Return Me.orderTotalsField
        End Get
        Set(value As OrderSummaryOrderTotals)
            Me.orderTotalsField = value
        End Set
    End Property
End Class

''' <summary>
''' Three optional money totals, each with its own flag. Nothing here derives GrossValue or
''' TotalAmountPayable from NetValue; each is stored exactly as assigned.
''' </summary>
<System.Serializable(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class OrderSummaryOrderTotals

    Private netValueField As Decimal

    Private netValueFieldSpecified As Boolean

    Private grossValueField As Decimal

    Private grossValueFieldSpecified As Boolean

    Private totalAmountPayableField As Decimal

    Private totalAmountPayableFieldSpecified As Boolean

    Public Property NetValue() As Decimal
        Get
            Return Me.netValueField
        End Get
        Set(value As Decimal)
            Me.netValueField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property NetValueSpecified() As Boolean
        Get
            Return Me.netValueFieldSpecified
        End Get
        Set(value As Boolean)
            Me.netValueFieldSpecified = value
        End Set
    End Property

    Public Property GrossValue() As Decimal
        Get
            Return Me.grossValueField
        End Get
        Set(value As Decimal)
            Me.grossValueField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property GrossValueSpecified() As Boolean
        Get
            Return Me.grossValueFieldSpecified
        End Get
        Set(value As Boolean)
            Me.grossValueFieldSpecified = value
        End Set
    End Property

    Public Property TotalAmountPayable() As Decimal
        Get
            Return Me.totalAmountPayableField
        End Get
        Set(value As Decimal)
            Me.totalAmountPayableField = value
        End Set
    End Property

    ''' <summary>
    ''' For example, NetValue = 100 and TotalAmountPayable = 121 with only NetValueSpecified True
    ''' writes just NetValue. Reading that back gives TotalAmountPayable 0 with
    ''' TotalAmountPayableSpecified False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TotalAmountPayableSpecified() As Boolean
        Get
            Return Me.totalAmountPayableFieldSpecified
        End Get
        Set(value As Boolean)
            Me.totalAmountPayableFieldSpecified = value
        End Set
    End Property

End Class
