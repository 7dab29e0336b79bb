' Defines data classes that XmlSerializer maps to elements in the xcbl v3_5 namespace: invoice
' totals and tax rows, an InvoiceDetail list of items, and an Order made of one OrderHeader, an
' array of ItemDetail lines and an OrderSummary. Each ItemDetail line nests quantity, price,
' delivery-place, package, tax and allowance objects. No member computes anything, since every
' property just reads or writes one private backing field. Data moves only when the serializer
' fills these objects from XML or writes them back out. Each optional numeric or date value is
' paired with a Boolean ...Specified property that the serializer checks, so callers must set
' both. Property declaration order sets the order in which child elements are written.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

''' <summary>
''' AnonymousType:=True means the serializer neither emits nor expects a named schema type for this
''' class, so its element name comes from the parent property that holds it. DebuggerStepThrough
''' makes the debugger skip over these accessor bodies. Serializable lets binary formatters copy
''' every private field, the Specified flags included.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class InvoiceSummaryInvoiceTotals
    
    ''' <summary>
    ''' Decimal cannot be Nothing, so an unset total reads as 0. Only the companion Boolean below
    ''' tells the serializer whether the element exists at all.
    ''' </summary>
    Private totalTaxableAmountField As Decimal
    
    ''' <summary>
    ''' Paired with TotalTaxableAmount by the naming rule Name + "Specified". XmlSerializer writes
    ''' TotalTaxableAmount only while this is True, and sets it True on reading when the element is
    ''' present. It starts False, so a total that is assigned without also setting this flag is
    ''' dropped from the output.
    ''' </summary>
    Private totalTaxableAmountFieldSpecified As Boolean
    
    Private netValueField As Decimal
    
    Private netValueFieldSpecified As Boolean
    
    Private grossValueField As Decimal
    
    Private grossValueFieldSpecified As Boolean
    
    Private totalAmountPayableField As Decimal
    
    Private totalAmountPayableFieldSpecified As Boolean
    
    Private chargeTotalField As Decimal
    
    Private chargeTotalFieldSpecified As Boolean
    
    Private packageAmountField As Decimal
    
    Private packageAmountFieldSpecified As Boolean
    
    Private eCOValueField As Decimal
    
    Private eCOValueFieldSpecified As Boolean
    
    Private totalDiscountField As Decimal
    
    Private totalDiscountFieldSpecified As Boolean
    
    Private prepaidAmountField As Decimal
    
    Private prepaidAmountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Reference-typed, so unlike the Decimal totals it needs no Specified flag. Nothing leaves the
    ''' element out, while any instance is written as an element, even though its class has no
    ''' members.
    ''' </summary>
    Private totalDiscountPPField As InvoiceSummaryInvoiceTotalsTotalDiscountPP
    
    Private totalTaxAmountField As Decimal
    
    Private totalTaxAmountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Elements are written in property declaration order, so TotalTaxableAmount comes first among
    ''' the totals. Moving properties in this class reorders the emitted XML.
    ''' </summary>
    Public Property TotalTaxableAmount() As Decimal
        Get
            Return Me.totalTaxableAmountField
        End Get
        Set
            Me.totalTaxableAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself from becoming an element, while the serializer still uses it
    ''' by name to gate TotalTaxableAmount. Example: a value of 0 with this flag True writes a zero
    ''' element, and 0 with the flag False writes nothing. Reading either back yields 0, and only
    ''' this flag tells the two apart.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalTaxableAmountSpecified() As Boolean
        Get
            Return Me.totalTaxableAmountFieldSpecified
        End Get
        Set
            Me.totalTaxableAmountFieldSpecified = value
        End Set
    End Property
    
    Public Property NetValue() As Decimal
        Get
            Return Me.netValueField
        End Get
        Set
            Me.netValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NetValueSpecified() As Boolean
        Get
            Return Me.netValueFieldSpecified
        End Get
        Set
            Me.netValueFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' GrossValue and NetValue are stored independently. Nothing in this class checks that one
    ''' agrees with the other or with the tax totals.
    ''' </summary>
    Public Property GrossValue() As Decimal
        Get
            Return Me.grossValueField
        End Get
        Set
            Me.grossValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GrossValueSpecified() As Boolean
        Get
            Return Me.grossValueFieldSpecified
        End Get
        Set
            Me.grossValueFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' TotalAmountPayable follows the same gating. With TotalAmountPayable = 150 and
    ''' TotalAmountPayableSpecified = False, no element is written and a reader gets 0 back.
    ''' </summary>
    Public Property TotalAmountPayable() As Decimal
        Get
            Return Me.totalAmountPayableField
        End Get
        Set
            Me.totalAmountPayableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalAmountPayableSpecified() As Boolean
        Get
            Return Me.totalAmountPayableFieldSpecified
        End Get
        Set
            Me.totalAmountPayableFieldSpecified = value
        End Set
    End Property
    
    Public Property ChargeTotal() As Decimal
        Get
            Return Me.chargeTotalField
        End Get
        Set
            Me.chargeTotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ChargeTotalSpecified() As Boolean
        Get
            Return Me.chargeTotalFieldSpecified
        End Get
        Set
            Me.chargeTotalFieldSpecified = value
        End Set
    End Property
    
    Public Property PackageAmount() As Decimal
        Get
            Return Me.packageAmountField
        End Get
        Set
            Me.packageAmountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PackageAmountSpecified() As Boolean
        Get
            Return Me.packageAmountFieldSpecified
        End Get
        Set
            Me.packageAmountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' ECOValue, like every other total here, is held as given. The class does no rounding or range
    ''' checking, so negative or oversized amounts pass straight through to the XML.
    ''' </summary>
    Public Property ECOValue() As Decimal
        Get
            Return Me.eCOValueField
        End Get
        Set
            Me.eCOValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ECOValueSpecified() As Boolean
        Get
            Return Me.eCOValueFieldSpecified
        End Get
        Set
            Me.eCOValueFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' TotalDiscount is a plain Decimal and has no link to the TotalDiscountPP object below. The
    ''' two are written as separate elements, and neither is derived from the other.
    ''' </summary>
    Public Property TotalDiscount() As Decimal
        Get
            Return Me.totalDiscountField
        End Get
        Set
            Me.totalDiscountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalDiscountSpecified() As Boolean
        Get
            Return Me.totalDiscountFieldSpecified
        End Get
        Set
            Me.totalDiscountFieldSpecified = value
        End Set
    End Property
    
    Public Property PrepaidAmount() As Decimal
        Get
            Return Me.prepaidAmountField
        End Get
        Set
            Me.prepaidAmountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PrepaidAmountSpecified() As Boolean
        Get
            Return Me.prepaidAmountFieldSpecified
        End Get
        Set
            Me.prepaidAmountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' TotalDiscountPP is written between PrepaidAmount and TotalTaxAmount. Its type has no
    ''' members, so only whether it is Nothing makes a difference to the output.
    ''' </summary>
    Public Property TotalDiscountPP() As InvoiceSummaryInvoiceTotalsTotalDiscountPP
        Get
            Return Me.totalDiscountPPField
        End Get
        Set
            Me.totalDiscountPPField = value
        End Set
    End Property
    
    Public Property TotalTaxAmount() As Decimal
        Get
            Return Me.totalTaxAmountField
        End Get
        Set
            Me.totalTaxAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' TotalTaxAmount is the last child written. Setting TotalTaxAmount = 21.5 without setting this
    ''' flag to True produces no element, and a reader then gets 0 with the flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalTaxAmountSpecified() As Boolean
        Get
            Return Me.totalTaxAmountFieldSpecified
        End Get
        Set
            Me.totalTaxAmountFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Has no fields or properties, so an instance always serializes as an empty element. Child content
''' inside that element in incoming XML is not captured by the object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class InvoiceSummaryInvoiceTotalsTotalDiscountPP
    
End Class

''' <summary>
''' One tax row of an invoice summary. TaxType and TaxFreeTex are strings that are left out when
''' Nothing, whereas TaxPercent is always written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class InvoiceSummaryTax
    
    Private taxTypeField As String
    
    ''' <summary>
    ''' TaxPercent has no Specified companion, so it is emitted on every serialization. An unset
    ''' instance writes 0, and a missing element reads back as 0, so absent and zero cannot be told
    ''' apart for this value.
    ''' </summary>
    Private taxPercentField As Decimal
    
    Private taxableAmountField As Decimal
    
    ''' <summary>
    ''' Unlike TaxPercent, TaxableAmount and TaxAmount are optional, and each is written only while
    ''' its own flag is True.
    ''' </summary>
    Private taxableAmountFieldSpecified As Boolean
    
    Private taxAmountField As Decimal
    
    Private taxAmountFieldSpecified As Boolean
    
    ''' <summary>
    ''' The property name TaxFreeTex is also the XML element name. Renaming it changes the wire
    ''' format, and existing documents using that element would no longer be read into it.
    ''' </summary>
    Private taxFreeTexField As String
    
    Public Property TaxType() As String
        Get
            Return Me.taxTypeField
        End Get
        Set
            Me.taxTypeField = value
        End Set
    End Property
    
    Public Property TaxPercent() As Decimal
        Get
            Return Me.taxPercentField
        End Get
        Set
            Me.taxPercentField = value
        End Set
    End Property
    
    Public Property TaxableAmount() As Decimal
        Get
            Return Me.taxableAmountField
        End Get
        Set
            Me.taxableAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates TaxableAmount. For example, a row with TaxableAmount = 100 and TaxAmount = 21, where
    ''' only TaxAmountSpecified is True, writes just the TaxAmount element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TaxableAmountSpecified() As Boolean
        Get
            Return Me.taxableAmountFieldSpecified
        End Get
        Set
            Me.taxableAmountFieldSpecified = value
        End Set
    End Property
    
    Public Property TaxAmount() As Decimal
        Get
            Return Me.taxAmountField
        End Get
        Set
            Me.taxAmountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TaxAmountSpecified() As Boolean
        Get
            Return Me.taxAmountFieldSpecified
        End Get
        Set
            Me.taxAmountFieldSpecified = value
        End Set
    End Property
    
    Public Property TaxFreeTex() As String
        Get
            Return Me.taxFreeTexField
        End Get
        Set
            Me.taxFreeTexField = value
        End Set
    End Property
End Class

''' <summary>
''' Root-capable element with no members, so an instance serializes as an empty element in the xcbl
''' namespace. IsNullable:=False means a Nothing root is not written as an xsi:nil element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=false)>  _
Public Class InvoiceReferences
    
End Class

''' <summary>
''' Holds nothing but the invoice line items. It can also serve as a document root, per its XmlRoot
''' attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=false)>  _
Public Class InvoiceDetail
    
    ''' <summary>
    ''' Nothing writes no InvoiceItemDetail elements, and an empty array also writes none.
    ''' </summary>
    Private invoiceItemDetailField() As InvoiceItemDetail
    
    ''' <summary>
    ''' XmlElementAttribute flattens the array, so each item is written as a sibling
    ''' InvoiceItemDetail element directly under InvoiceDetail, with no wrapper element. Three items
    ''' produce three consecutive InvoiceItemDetail elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InvoiceItemDetail")>  _
    Public Property InvoiceItemDetail() As InvoiceItemDetail()
        Get
            Return Me.invoiceItemDetailField
        End Get
        Set
            Me.invoiceItemDetailField = value
        End Set
    End Property
End Class

''' <summary>
''' Top-level order document, written as header, then lines, then summary, following property order.
''' Each of the three parts is left out when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=false)>  _
Public Class Order
    
    Private orderHeaderField As OrderHeader
    
    ''' <summary>
    ''' The lines are a plain array with no add method. Appending a line means building a new array
    ''' and assigning it through OrderDetail.
    ''' </summary>
    Private orderDetailField() As ItemDetail
    
    Private orderSummaryField As OrderSummary
    
    Public Property OrderHeader() As OrderHeader
        Get
            Return Me.orderHeaderField
        End Get
        Set
            Me.orderHeaderField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArrayItem with no name wraps the lines in a single OrderDetail element, with one child
    ''' per line named after the ItemDetail type. Two lines give OrderDetail containing two
    ''' ItemDetail children. IsNullable:=False keeps the serializer from writing xsi:nil
    ''' placeholders for Nothing entries.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property OrderDetail() As ItemDetail()
        Get
            Return Me.orderDetailField
        End Get
        Set
            Me.orderDetailField = value
        End Set
    End Property
    
    Public Property OrderSummary() As OrderSummary
        Get
            Return Me.orderSummaryField
        End Get
        Set
            Me.orderSummaryField = value
        End Set
    End Property
End Class

''' <summary>
''' Header fields for an order. Strings and object references are optional by being Nothing.
''' OrderDate is the only value type, and it has no Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=false)>  _
Public Class OrderHeader
    
    Private orderNumberField As String
    
    ''' <summary>
    ''' OrderDate has no Specified companion, so it is always written. If it is never assigned, it
    ''' carries Date.MinValue.
    ''' </summary>
    Private orderDateField As Date
    
    ''' <summary>
    ''' Field initializer, so every new OrderHeader starts with DocType "220", including the
    ''' instance the deserializer creates before reading. An incoming DocType element overwrites
    ''' that value, and a document without one keeps "220". No DefaultValueAttribute is applied, so
    ''' the value is still written on output.
    ''' </summary>
    Private docTypeField As String = "220"
    
    ''' <summary>
    ''' OrderType follows the same pattern as DocType: it starts as "9" and is emitted unless a
    ''' caller sets it to Nothing.
    ''' </summary>
    Private orderTypeField As String = "9"
    
    Private orderChangeSequenceField As String
    
    ''' <summary>
    ''' Flattened like InvoiceDetail's items, so each entry becomes its own OrderReferences element
    ''' directly inside OrderHeader, as the attribute on the property declares.
    ''' </summary>
    Private orderReferencesField() As OrderHeaderOrderReferences
    
    Private orderCurrencyField As String
    
    Private otherOrderDatesField As OrderHeaderOtherOrderDates
    
    Private buyerInformationField As OrderHeaderBuyerInformation
    
    Private sellerInformationField As OrderHeaderSellerInformation
    
    Private deliveryPlaceInformationField As OrderHeaderDeliveryPlaceInformation
    
    Private billToPartyInformationField As OrderHeaderBillToPartyInformation
    
    Private paymentInstructionsField As OrderHeaderPaymentInstructions
    
    Private deliveryConditionsField As String
    
    Private shipFromPartyField As OrderHeaderShipFromParty
    
    Private transportInformationField As OrderHeaderTransportInformation
    
    ''' <summary>
    ''' A single object, not an array. At most one InvoiceAllowancesOrCharges element is written per
    ''' header, and it is left out when Nothing.
    ''' </summary>
    Private invoiceAllowancesOrChargesField As OrderHeaderInvoiceAllowancesOrCharges
    
    Private headerTaxesField() As OrderHeaderTax
    
    Private specialConditionsField() As String
    
    Private headerFreeTextField() As String
    
    Public Property OrderNumber() As String
        Get
            Return Me.orderNumberField
        End Get
        Set
            Me.orderNumberField = value
        End Set
    End Property
    
    Public Property OrderDate() As Date
        Get
            Return Me.orderDateField
        End Get
        Set
            Me.orderDateField = value
        End Set
    End Property
    
    Public Property DocType() As String
        Get
            Return Me.docTypeField
        End Get
        Set
            Me.docTypeField = value
        End Set
    End Property
    
    Public Property OrderType() As String
        Get
            Return Me.orderTypeField
        End Get
        Set
            Me.orderTypeField = value
        End Set
    End Property
    
    Public Property OrderChangeSequence() As String
        Get
            Return Me.orderChangeSequenceField
        End Get
        Set
            Me.orderChangeSequenceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("OrderReferences")>  _
    Public Property OrderReferences() As OrderHeaderOrderReferences()
        Get
            Return Me.orderReferencesField
        End Get
        Set
            Me.orderReferencesField = value
        End Set
    End Property
    
    Public Property OrderCurrency() As String
        Get
            Return Me.orderCurrencyField
        End Get
        Set
            Me.orderCurrencyField = value
        End Set
    End Property
    
    Public Property OtherOrderDates() As OrderHeaderOtherOrderDates
        Get
            Return Me.otherOrderDatesField
        End Get
        Set
            Me.otherOrderDatesField = value
        End Set
    End Property
    
    Public Property BuyerInformation() As OrderHeaderBuyerInformation
        Get
            Return Me.buyerInformationField
        End Get
        Set
            Me.buyerInformationField = value
        End Set
    End Property
    
    Public Property SellerInformation() As OrderHeaderSellerInformation
        Get
            Return Me.sellerInformationField
        End Get
        Set
            Me.sellerInformationField = value
        End Set
    End Property
    
    Public Property DeliveryPlaceInformation() As OrderHeaderDeliveryPlaceInformation
        Get
            Return Me.deliveryPlaceInformationField
        End Get
        Set
            Me.deliveryPlaceInformationField = value
        End Set
    End Property
    
    Public Property BillToPartyInformation() As OrderHeaderBillToPartyInformation
        Get
            Return Me.billToPartyInformationField
        End Get
        Set
            Me.billToPartyInformationField = value
        End Set
    End Property
    
    Public Property PaymentInstructions() As OrderHeaderPaymentInstructions
        Get
            Return Me.paymentInstructionsField
        End Get
        Set
            Me.paymentInstructionsField = value
        End Set
    End Property
    
    Public Property DeliveryConditions() As String
        Get
            Return Me.deliveryConditionsField
        End Get
        Set
            Me.deliveryConditionsField = value
        End Set
    End Property
    
    Public Property ShipFromParty() As OrderHeaderShipFromParty
        Get
            Return Me.shipFromPartyField
        End Get
        Set
            Me.shipFromPartyField = value
        End Set
    End Property
    
    Public Property TransportInformation() As OrderHeaderTransportInformation
        Get
            Return Me.transportInformationField
        End Get
        Set
            Me.transportInformationField = value
        End Set
    End Property
    
    Public Property InvoiceAllowancesOrCharges() As OrderHeaderInvoiceAllowancesOrCharges
        Get
            Return Me.invoiceAllowancesOrChargesField
        End Get
        Set
            Me.invoiceAllowancesOrChargesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a HeaderTaxes wrapper whose children are named Tax, not OrderHeaderTax. Incoming
    ''' rows must use the Tax element name to be read into this array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Tax", IsNullable:=false)>  _
    Public Property HeaderTaxes() As OrderHeaderTax()
        Get
            Return Me.headerTaxesField
        End Get
        Set
            Me.headerTaxesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each string becomes a Conditions child of SpecialConditions. IsNullable:=False means Nothing
    ''' entries are not emitted as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Conditions", IsNullable:=false)>  _
    Public Property SpecialConditions() As String()
        Get
            Return Me.specialConditionsField
        End Get
        Set
            Me.specialConditionsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text lines, each written as a Text child of HeaderFreeText in array order. An empty
    ''' string still produces an empty Text element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Text", IsNullable:=false)>  _
    Public Property HeaderFreeText() As String()
        Get
            Return Me.headerFreeTextField
        End Get
        Set
            Me.headerFreeTextField = value
        End Set
    End Property
End Class

''' <summary>
''' One reference row in the header. Both members are optional strings that are omitted when
''' Nothing, and the two are stored independently of each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class OrderHeaderOrderReferences
    
    Private orderRefNumberField As String
    
    Private despatchAdviceNotificationField As String
    
    Public Property OrderRefNumber() As String
        Get
            Return Me.orderRefNumberField
        End Get
        Set
            Me.orderRefNumberField = value
        End Set
    End Property
    
    Public Property DespatchAdviceNotification() As String
        Get
            Return Me.despatchAdviceNotificationField
        End Get
        Set
            Me.despatchAdviceNotificationField = value
        End Set
    End Property
End Class

''' <summary>
''' One order line. The optional value-type members LineItemNum and MonetaryAmount carry Specified
''' flags. Repeated members are written inside wrapper elements that have named children.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=false)>  _
Public Class ItemDetail
    
    ''' <summary>
    ''' Typed As Object, so the serializer chooses the XML form from the runtime type of whatever is
    ''' stored. Option Strict Off at the top of the file lets callers use it late-bound without
    ''' casts.
    ''' </summary>
    Private itemDetailChangeCodedField As Object
    
    Private lineItemNumField As Integer
    
    ''' <summary>
    ''' LineItemNum is written only while this is True. A line numbered 0 with the flag True writes
    ''' 0. Reading a line without the element gives 0 with the flag False.
    ''' </summary>
    Private lineItemNumFieldSpecified As Boolean
    
    Private standardPartNumberField As String
    
    Private buyerPartNumberField As String
    
    Private sellerPartNumberField As String
    
    ''' <summary>
    ''' Descriptions are written inside ItemDescriptions as Description children, as declared on the
    ''' property.
    ''' </summary>
    Private itemDescriptionsField() As String
    
    ''' <summary>
    ''' Quantity, BonusQuantity, PackSize and Price are separate classes, even where their members
    ''' match. Values must be copied member by member between them, because one cannot be assigned
    ''' where another is expected.
    ''' </summary>
    Private quantityField As ItemDetailQuantity
    
    Private bonusQuantityField As ItemDetailBonusQuantity
    
    Private packSizeField As ItemDetailPackSize
    
    Private priceField As ItemDetailPrice
    
    Private lineDeliveryInformationField() As ItemDetailDeliveryPlaceDetail
    
    Private monetaryAmountField As Decimal
    
    Private monetaryAmountFieldSpecified As Boolean
    
    Private packageField As ItemDetailPackage
    
    Private levelsField As String
    
    Private ballastField As String
    
    Private lineAllowancesOrChargesField() As ItemDetailLineAllowanceOrCharge
    
    Private lineTaxesField() As ItemDetailTax
    
    Private lineFreeTextField() As String
    
    Public Property ItemDetailChangeCoded() As Object
        Get
            Return Me.itemDetailChangeCodedField
        End Get
        Set
            Me.itemDetailChangeCodedField = value
        End Set
    End Property
    
    Public Property LineItemNum() As Integer
        Get
            Return Me.lineItemNumField
        End Get
        Set
            Me.lineItemNumField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates LineItemNum in the same way as the totals' flags. Renaming LineItemNum without
    ''' renaming this property breaks the pairing, and the number would then always be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LineItemNumSpecified() As Boolean
        Get
            Return Me.lineItemNumFieldSpecified
        End Get
        Set
            Me.lineItemNumFieldSpecified = value
        End Set
    End Property
    
    Public Property StandardPartNumber() As String
        Get
            Return Me.standardPartNumberField
        End Get
        Set
            Me.standardPartNumberField = value
        End Set
    End Property
    
    Public Property BuyerPartNumber() As String
        Get
            Return Me.buyerPartNumberField
        End Get
        Set
            Me.buyerPartNumberField = value
        End Set
    End Property
    
    Public Property SellerPartNumber() As String
        Get
            Return Me.sellerPartNumberField
        End Get
        Set
            Me.sellerPartNumberField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Description", IsNullable:=false)>  _
    Public Property ItemDescriptions() As String()
        Get
            Return Me.itemDescriptionsField
        End Get
        Set
            Me.itemDescriptionsField = value
        End Set
    End Property
    
    Public Property Quantity() As ItemDetailQuantity
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    Public Property BonusQuantity() As ItemDetailBonusQuantity
        Get
            Return Me.bonusQuantityField
        End Get
        Set
            Me.bonusQuantityField = value
        End Set
    End Property
    
    Public Property PackSize() As ItemDetailPackSize
        Get
            Return Me.packSizeField
        End Get
        Set
            Me.packSizeField = value
        End Set
    End Property
    
    Public Property Price() As ItemDetailPrice
        Get
            Return Me.priceField
        End Get
        Set
            Me.priceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Splits the line across delivery places. Each entry is a DeliveryPlaceDetail child under
    ''' LineDeliveryInformation and carries its own quantity, date and package. Nothing here checks
    ''' that the place quantities add up to the line quantity.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DeliveryPlaceDetail", IsNullable:=false)>  _
    Public Property LineDeliveryInformation() As ItemDetailDeliveryPlaceDetail()
        Get
            Return Me.lineDeliveryInformationField
        End Get
        Set
            Me.lineDeliveryInformationField = value
        End Set
    End Property
    
    Public Property MonetaryAmount() As Decimal
        Get
            Return Me.monetaryAmountField
        End Get
        Set
            Me.monetaryAmountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates MonetaryAmount. Setting MonetaryAmount = 48.30 without this flag writes no element,
    ''' even though the property still returns 48.30 in memory.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MonetaryAmountSpecified() As Boolean
        Get
            Return Me.monetaryAmountFieldSpecified
        End Get
        Set
            Me.monetaryAmountFieldSpecified = value
        End Set
    End Property
    
    Public Property Package() As ItemDetailPackage
        Get
            Return Me.packageField
        End Get
        Set
            Me.packageField = value
        End Set
    End Property
    
    Public Property Levels() As String
        Get
            Return Me.levelsField
        End Get
        Set
            Me.levelsField = value
        End Set
    End Property
    
    Public Property Ballast() As String
        Get
            Return Me.ballastField
        End Get
        Set
            Me.ballastField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each allowance or charge is written as a LineAllowanceOrCharge child of
    ''' LineAllowancesOrCharges.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("LineAllowanceOrCharge", IsNullable:=false)>  _
    Public Property LineAllowancesOrCharges() As ItemDetailLineAllowanceOrCharge()
        Get
            Return Me.lineAllowancesOrChargesField
        End Get
        Set
            Me.lineAllowancesOrChargesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Per-line taxes use the child name Tax, the same as header taxes, but they hold ItemDetailTax
    ''' objects. The two tax types are therefore not interchangeable in code.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Tax", IsNullable:=false)>  _
    Public Property LineTaxes() As ItemDetailTax()
        Get
            Return Me.lineTaxesField
        End Get
        Set
            Me.lineTaxesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlArrayItemAttribute("Text", IsNullable:=false)>  _
    Public Property LineFreeText() As String()
        Get
            Return Me.lineFreeTextField
        End Get
        Set
            Me.lineFreeTextField = value
        End Set
    End Property
End Class

''' <summary>
''' Ordered quantity. QuantityValue is always written, even when 0, and UnitOfMeasurement is written
''' only when it is not Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailQuantity
    
    Private quantityValueField As Decimal
    
    Private unitOfMeasurementField As String
    
    Public Property QuantityValue() As Decimal
        Get
            Return Me.quantityValueField
        End Get
        Set
            Me.quantityValueField = value
        End Set
    End Property
    
    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set
            Me.unitOfMeasurementField = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as ItemDetailQuantity but a distinct type. It is written under the line's
''' BonusQuantity element, and its QuantityValue is always emitted whenever the object exists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailBonusQuantity
    
    Private quantityValueField As Decimal
    
    Private unitOfMeasurementField As String
    
    Public Property QuantityValue() As Decimal
        Get
            Return Me.quantityValueField
        End Get
        Set
            Me.quantityValueField = value
        End Set
    End Property
    
    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set
            Me.unitOfMeasurementField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailPackSize
    
    Private quantityField As Decimal
    
    Private unitOfMeasurementField As String
    
    ''' <summary>
    ''' Named Quantity here, not QuantityValue as in the quantity classes, so the child element of
    ''' PackSize is Quantity. Code that copies between these types has to map the two names by hand.
    ''' </summary>
    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set
            Me.unitOfMeasurementField = value
        End Set
    End Property
End Class

''' <summary>
''' Price block. The three price amounts and the basis quantity are each made optional by a
''' Specified flag. UnitOfMeasurement is optional by being Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailPrice
    
    Private netPriceField As Decimal
    
    Private netPriceFieldSpecified As Boolean
    
    Private grossPriceField As Decimal
    
    Private grossPriceFieldSpecified As Boolean
    
    Private pVPField As Decimal
    
    Private pVPFieldSpecified As Boolean
    
    ''' <summary>
    ''' PriceBasisQuantity is stored as given. Nothing here divides NetPrice or GrossPrice by it, so
    ''' any per-unit calculation is left to the caller.
    ''' </summary>
    Private priceBasisQuantityField As Decimal
    
    Private priceBasisQuantityFieldSpecified As Boolean
    
    Private unitOfMeasurementField As String
    
    Public Property NetPrice() As Decimal
        Get
            Return Me.netPriceField
        End Get
        Set
            Me.netPriceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates NetPrice. Setting NetPrice = 4.20 without setting this flag to True writes no NetPrice
    ''' element, while GrossPrice is still written if its own flag is set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NetPriceSpecified() As Boolean
        Get
            Return Me.netPriceFieldSpecified
        End Get
        Set
            Me.netPriceFieldSpecified = value
        End Set
    End Property
    
    Public Property GrossPrice() As Decimal
        Get
            Return Me.grossPriceField
        End Get
        Set
            Me.grossPriceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GrossPriceSpecified() As Boolean
        Get
            Return Me.grossPriceFieldSpecified
        End Get
        Set
            Me.grossPriceFieldSpecified = value
        End Set
    End Property
    
    Public Property PVP() As Decimal
        Get
            Return Me.pVPField
        End Get
        Set
            Me.pVPField = value
        End Set
    End Property
    
    ''' <summary>
    ''' PVP is written only while this is True. Each price amount is gated by its own flag, so any
    ''' subset of the three can appear.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PVPSpecified() As Boolean
        Get
            Return Me.pVPFieldSpecified
        End Get
        Set
            Me.pVPFieldSpecified = value
        End Set
    End Property
    
    Public Property PriceBasisQuantity() As Decimal
        Get
            Return Me.priceBasisQuantityField
        End Get
        Set
            Me.priceBasisQuantityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PriceBasisQuantitySpecified() As Boolean
        Get
            Return Me.priceBasisQuantityFieldSpecified
        End Get
        Set
            Me.priceBasisQuantityFieldSpecified = value
        End Set
    End Property
    
    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set
            Me.unitOfMeasurementField = value
        End Set
    End Property
End Class

''' <summary>
''' One delivery place for a line. DeliveryDate is the only value type, so it alone has a Specified
''' flag. Codes and numbers are strings kept exactly as given, leading zeros included.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailDeliveryPlaceDetail
    
    Private eANCodeField As String
    
    Private internalCodeField As String
    
    Private placeOfConsumptionEANCodeField As String
    
    Private placeOfConsumptionInternalCodeField As String
    
    ''' <summary>
    ''' Unlike OrderDate, this date is optional, and its companion flag decides whether it appears.
    ''' </summary>
    Private deliveryDateField As Date
    
    Private deliveryDateFieldSpecified As Boolean
    
    Private aSNItemNumField As String
    
    Private quantityField As ItemDetailDeliveryPlaceDetailQuantity
    
    Private aSNNumberField As String
    
    Private locationIDField As String
    
    Private packageField As ItemDetailDeliveryPlaceDetailPackage
    
    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set
            Me.eANCodeField = value
        End Set
    End Property
    
    Public Property InternalCode() As String
        Get
            Return Me.internalCodeField
        End Get
        Set
            Me.internalCodeField = value
        End Set
    End Property
    
    Public Property PlaceOfConsumptionEANCode() As String
        Get
            Return Me.placeOfConsumptionEANCodeField
        End Get
        Set
            Me.placeOfConsumptionEANCodeField = value
        End Set
    End Property
    
    Public Property PlaceOfConsumptionInternalCode() As String
        Get
            Return Me.placeOfConsumptionInternalCodeField
        End Get
        Set
            Me.placeOfConsumptionInternalCodeField = value
        End Set
    End Property
    
    Public Property DeliveryDate() As Date
        Get
            Return Me.deliveryDateField
        End Get
        Set
            Me.deliveryDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DeliveryDate is written only while this is True. Reading a place without a date leaves
    ''' DeliveryDate at Date.MinValue and this flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DeliveryDateSpecified() As Boolean
        Get
            Return Me.deliveryDateFieldSpecified
        End Get
        Set
            Me.deliveryDateFieldSpecified = value
        End Set
    End Property
    
    Public Property ASNItemNum() As String
        Get
            Return Me.aSNItemNumField
        End Get
        Set
            Me.aSNItemNumField = value
        End Set
    End Property
    
    Public Property Quantity() As ItemDetailDeliveryPlaceDetailQuantity
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    Public Property ASNNumber() As String
        Get
            Return Me.aSNNumberField
        End Get
        Set
            Me.aSNNumberField = value
        End Set
    End Property
    
    Public Property LocationID() As String
        Get
            Return Me.locationIDField
        End Get
        Set
            Me.locationIDField = value
        End Set
    End Property
    
    Public Property Package() As ItemDetailDeliveryPlaceDetailPackage
        Get
            Return Me.packageField
        End Get
        Set
            Me.packageField = value
        End Set
    End Property
End Class

''' <summary>
''' Quantity delivered to one place. It has the same two members as ItemDetailQuantity but is
''' declared as its own anonymous type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailDeliveryPlaceDetailQuantity
    
    Private quantityValueField As Decimal
    
    Private unitOfMeasurementField As String
    
    Public Property QuantityValue() As Decimal
        Get
            Return Me.quantityValueField
        End Get
        Set
            Me.quantityValueField = value
        End Set
    End Property
    
    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set
            Me.unitOfMeasurementField = value
        End Set
    End Property
End Class

''' <summary>
''' Package data for one delivery place. Quantity has no Specified flag, so it is always written, as
''' 0 when unset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailDeliveryPlaceDetailPackage
    
    Private packageIdentifierField As String
    
    Private quantityField As Decimal
    
    Private unitOfMeasurementField As String
    
    Private packageTypeField As String
    
    Public Property PackageIdentifier() As String
        Get
            Return Me.packageIdentifierField
        End Get
        Set
            Me.packageIdentifierField = value
        End Set
    End Property
    
    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set
            Me.unitOfMeasurementField = value
        End Set
    End Property
    
    Public Property PackageType() As String
        Get
            Return Me.packageTypeField
        End Get
        Set
            Me.packageTypeField = value
        End Set
    End Property
End Class

''' <summary>
''' Line-level package block with the same four members as ItemDetailDeliveryPlaceDetailPackage. The
''' two types are not interchangeable, so moving package data between a line and a delivery place
''' needs a member-by-member copy.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")>  _
Public Class ItemDetailPackage
    
    Private packageIdentifierField As String
    
    Private quantityField As Decimal
    
    Private unitOfMeasurementField As String
    
    Private packageTypeField As String
    
    Public Property PackageIdentifier() As String
        Get
            Return Me.packageIdentifierField
        End Get
        Set
            Me.packageIdentifierField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, with no Specified flag, so a package with no quantity set is emitted with 0.
    ''' </summary>
    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set
            Me.unitOfMeasurementField = value
        End Set
    End Property
    
    Public Property PackageType() As String
        Get
            Return Me.packageTypeField
        End Get
        Set
            Me.packageTypeField = value
        End Set
    End Property
End Class
