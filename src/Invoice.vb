' Holds invoice data in plain classes that XmlSerializer turns into XML in one shared namespace
' and reads back. The classes cover header party blocks, transport data, allowances or charges,
' item lines and the summary. None of them has logic: each property reads or writes one private
' field, and the XML shape comes only from the attributes. InvoiceItemDetail and InvoiceSummary
' carry XmlRoot, so either can be a document on its own. They reach the smaller classes through
' object and array properties. Each Decimal, Integer or Date member paired with a Specified flag
' is optional: the flag decides whether the element is written, and reading sets the flag when the
' element is present.
Option Strict On
Option Explicit On


''' <summary>
''' Buyer party block. Every member is a String, so a member left as Nothing produces no element at
''' all, while an empty string produces an empty element. No length or format check is made on codes
''' such as NIF or PostalCode. AnonymousType:=True means the element for this block is named by the
''' property that holds it, not by this class. Department appears only in this party class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderBuyerInformation

    ''' <summary>
    ''' Runtime serialization through SerializableAttribute copies backing fields like this one,
    ''' while XmlSerializer goes through the public properties instead.
    ''' </summary>
    Private eANCodeField As String

    Private nIFField As String

    Private nameField As String

    Private streetField As String

    Private postalCodeField As String

    Private cityField As String

    Private countryField As String

    Private capSocField As String

    Private nRCCField As String

    Private departmentField As String

    ''' <summary>
    ''' XmlSerializer writes the public properties in the order they are declared here. Moving this
    ''' property below NIF would change the element order in the output, and a schema validator
    ''' expecting a fixed sequence would then reject it.
    ''' </summary>
    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(ByVal value As String)
            ' Value and value name the same parameter, because Visual Basic names are
            ' case-insensitive. No trimming or checking happens on the way in, so the string is
            ' stored exactly as passed.
            Me.eANCodeField = Value
        End Set
    End Property

    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set(ByVal value As String)
            Me.nIFField = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = Value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(ByVal value As String)
            Me.streetField = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = Value
        End Set
    End Property

    Public Property CapSoc() As String
        Get
            Return Me.capSocField
        End Get
        Set(ByVal value As String)
            Me.capSocField = Value
        End Set
    End Property

    Public Property NRCC() As String
        Get
            Return Me.nRCCField
        End Get
        Set(ByVal value As String)
            Me.nRCCField = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared last, so it is written as the final child of the buyer block. The seller class has
    ''' no such member, so copying buyer data into a seller object has to leave it out.
    ''' </summary>
    Public Property Department() As String
        Get
            Return Me.departmentField
        End Get
        Set(ByVal value As String)
            Me.departmentField = Value
        End Set
    End Property
End Class

''' <summary>
''' Seller party block with the same members, in the same order, as the buyer block except
''' Department. The two classes share no base type or interface, so code that fills both sets each
''' property separately. A change made to one class does not carry over to the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderSellerInformation

    Private eANCodeField As String

    Private nIFField As String

    Private nameField As String

    Private streetField As String

    Private postalCodeField As String

    Private cityField As String

    Private countryField As String

    Private capSocField As String

    Private nRCCField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(ByVal value As String)
            Me.eANCodeField = Value
        End Set
    End Property

    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set(ByVal value As String)
            Me.nIFField = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = Value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(ByVal value As String)
            Me.streetField = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = Value
        End Set
    End Property

    Public Property CapSoc() As String
        Get
            Return Me.capSocField
        End Get
        Set(ByVal value As String)
            Me.capSocField = Value
        End Set
    End Property

    Public Property NRCC() As String
        Get
            Return Me.nRCCField
        End Get
        Set(ByVal value As String)
            Me.nRCCField = Value
        End Set
    End Property
End Class

''' <summary>
''' Bill-to party block, like the seller block but with InternalCode placed between EANCode and NIF.
''' That position fixes where the InternalCode element appears in the output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderBillToPartyInformation

    Private eANCodeField As String

    Private internalCodeField As String

    Private nIFField As String

    Private nameField As String

    Private streetField As String

    Private postalCodeField As String

    Private cityField As String

    Private countryField As String

    Private capSocField As String

    Private nRCCField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(ByVal value As String)
            Me.eANCodeField = Value
        End Set
    End Property

    ''' <summary>
    ''' Optional like every String here: leaving it Nothing omits the InternalCode element.
    ''' Documents without that element still read fine, with the property left as Nothing.
    ''' </summary>
    Public Property InternalCode() As String
        Get
            Return Me.internalCodeField
        End Get
        Set(ByVal value As String)
            Me.internalCodeField = Value
        End Set
    End Property

    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set(ByVal value As String)
            Me.nIFField = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = Value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(ByVal value As String)
            Me.streetField = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = Value
        End Set
    End Property

    Public Property CapSoc() As String
        Get
            Return Me.capSocField
        End Get
        Set(ByVal value As String)
            Me.capSocField = Value
        End Set
    End Property

    Public Property NRCC() As String
        Get
            Return Me.nRCCField
        End Get
        Set(ByVal value As String)
            Me.nRCCField = Value
        End Set
    End Property
End Class

''' <summary>
''' Delivery place block holding identification codes, a name and the address parts, with no NIF,
''' CapSoc or NRCC members. If incoming XML has such elements inside this block, XmlSerializer skips
''' them and stores nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderDeliveryPlaceInformation

    Private eANCodeField As String

    Private internalCodeField As String

    Private nameField As String

    Private streetField As String

    Private postalCodeField As String

    Private cityField As String

    Private countryField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(ByVal value As String)
            Me.eANCodeField = Value
        End Set
    End Property

    Public Property InternalCode() As String
        Get
            Return Me.internalCodeField
        End Get
        Set(ByVal value As String)
            Me.internalCodeField = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = Value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(ByVal value As String)
            Me.streetField = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = Value
        End Set
    End Property
End Class

''' <summary>
''' Party block holding only EANCode, Name and the four address parts. It has exactly the same shape
''' as InvoiceHeaderRecInformation, yet the two are separate types, so an instance of one cannot be
''' assigned to a property of the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderEmiInformation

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
        Set(ByVal value As String)
            Me.eANCodeField = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = Value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(ByVal value As String)
            Me.streetField = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = Value
        End Set
    End Property
End Class

''' <summary>
''' Counterpart of InvoiceHeaderEmiInformation, with identical members in identical order. Both are
''' marked as anonymous types, so no schema type name tells them apart. The name of the property
''' holding each one is the element name that appears in the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderRecInformation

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
        Set(ByVal value As String)
            Me.eANCodeField = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = Value
        End Set
    End Property

    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set(ByVal value As String)
            Me.streetField = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = Value
        End Set
    End Property
End Class

''' <summary>
''' Smallest party block: only EANCode and Name. An instance with neither set is still written as an
''' empty element. Only a Nothing reference in the holding property drops the block entirely.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderShipFromParty

    Private eANCodeField As String

    Private nameField As String

    Public Property EANCode() As String
        Get
            Return Me.eANCodeField
        End Get
        Set(ByVal value As String)
            Me.eANCodeField = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = Value
        End Set
    End Property
End Class

''' <summary>
''' Two free-form strings. No fixed list of values is enforced for TypeOfTransport, so any text,
''' including an empty string, is accepted and written back unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderTransportInformation

    Private typeOfTransportField As String

    Private transportIDField As String

    Public Property TypeOfTransport() As String
        Get
            Return Me.typeOfTransportField
        End Get
        Set(ByVal value As String)
            Me.typeOfTransportField = Value
        End Set
    End Property

    Public Property TransportID() As String
        Get
            Return Me.transportIDField
        End Get
        Set(ByVal value As String)
            Me.transportIDField = Value
        End Set
    End Property
End Class

''' <summary>
''' Container for a list of allowance or charge entries. Its only property uses XmlElementAttribute
''' rather than XmlArrayItemAttribute, so entries are written directly inside this block with no
''' extra list element. Two entries become two sibling InvoiceAllowanceOrCharge elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderInvoiceAllowancesOrCharges

    ''' <summary>
    ''' A Nothing array and a zero-length array give the same output when written: this block with
    ''' no entries inside it.
    ''' </summary>
    Private invoiceAllowanceOrChargeField() As InvoiceHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge

    ''' <summary>
    ''' The getter returns the stored array itself, so changing an element through it changes this
    ''' object. .NET arrays have fixed length, so adding or removing entries means assigning a new
    ''' array through the setter.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InvoiceAllowanceOrCharge")> _
    Public Property InvoiceAllowanceOrCharge() As InvoiceHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge()
        Get
            Return Me.invoiceAllowanceOrChargeField
        End Get
        Set(ByVal value As InvoiceHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge())
            Me.invoiceAllowanceOrChargeField = Value
        End Set
    End Property
End Class

''' <summary>
''' One allowance or charge at header level. String members are omitted when Nothing. The four
''' numeric members are value types that cannot be Nothing, so each has a Specified companion that
''' XmlSerializer checks before writing it. Nothing here requires exactly one of Percent,
''' MonetaryAmount or Quantity to be present, and none is computed from another.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge

    Private groupTypeField As String

    ''' <summary>
    ''' Defaults to 0, and that 0 is written only when CalSequenceSpecified is True. This keeps an
    ''' actual value of 0 distinct from a missing element.
    ''' </summary>
    Private calSequenceField As Integer

    ''' <summary>
    ''' Only callers keep this flag in step with CalSequence. Setting CalSequence does not change
    ''' it, so a value assigned without also setting the flag is left out of the XML with no error.
    ''' </summary>
    Private calSequenceFieldSpecified As Boolean

    Private codeField As String

    Private percentField As Decimal

    Private percentFieldSpecified As Boolean

    Private monetaryAmountField As Decimal

    Private monetaryAmountFieldSpecified As Boolean

    Private quantityField As Decimal

    Private quantityFieldSpecified As Boolean

    ''' <summary>
    ''' Free text with no allowed list enforced here. Any code that branches on it elsewhere has to
    ''' cope with whatever string was read.
    ''' </summary>
    Public Property GroupType() As String
        Get
            Return Me.groupTypeField
        End Get
        Set(ByVal value As String)
            Me.groupTypeField = Value
        End Set
    End Property

    Public Property CalSequence() As Integer
        Get
            Return Me.calSequenceField
        End Get
        Set(ByVal value As Integer)
            Me.calSequenceField = Value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnoreAttribute keeps the flag itself out of the XML. XmlSerializer still pairs it with
    ''' CalSequence through the name pattern MemberSpecified, so renaming either property breaks
    ''' that pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CalSequenceSpecified() As Boolean
        Get
            Return Me.calSequenceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.calSequenceFieldSpecified = Value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set(ByVal value As String)
            Me.codeField = Value
        End Set
    End Property

    ''' <summary>
    ''' Worked case: with Percent = 5 and PercentSpecified False, no Percent element is written;
    ''' with the flag True, the element holds 5. Reading XML that lacks Percent leaves Percent at 0
    ''' and PercentSpecified False.
    ''' </summary>
    Public Property Percent() As Decimal
        Get
            Return Me.percentField
        End Get
        Set(ByVal value As Decimal)
            Me.percentField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PercentSpecified() As Boolean
        Get
            Return Me.percentFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.percentFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal keeps exact base-10 digits for amounts. XmlSerializer writes it in
    ''' culture-invariant form with a dot as separator, whatever the machine's regional settings
    ''' are.
    ''' </summary>
    Public Property MonetaryAmount() As Decimal
        Get
            Return Me.monetaryAmountField
        End Get
        Set(ByVal value As Decimal)
            Me.monetaryAmountField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property MonetaryAmountSpecified() As Boolean
        Get
            Return Me.monetaryAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.monetaryAmountFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Same optional pattern: written only when QuantitySpecified is True. Code that copies values
    ''' from another entry must copy the flag as well.
    ''' </summary>
    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property QuantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.quantityFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' One invoice line. Unlike the header blocks this is a named type with XmlRootAttribute, so an
''' XmlSerializer built for it can read or write a document whose root is an InvoiceItemDetail
''' element in the shared namespace. Scalar members come first, then nested blocks, then four lists,
''' and that declaration order becomes the child element order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=False)> _
Public Class InvoiceItemDetail

    ''' <summary>
    ''' No Specified flag, so LineItemNum is always written, and an unset line writes 0. Nothing
    ''' here checks that line numbers are unique or sequential.
    ''' </summary>
    Private lineItemNumField As Integer

    Private standardPartNumberField As String

    Private buyerPartNumberField As String

    Private sellerPartNumberField As String

    Private itemDescriptionField As String

    ''' <summary>
    ''' Nested blocks held as objects, like this one, start as Nothing. They are omitted from the
    ''' XML until a caller assigns an instance.
    ''' </summary>
    Private quantityField As InvoiceItemDetailQuantity

    Private deliveredQuantityField As InvoiceItemDetailDeliveredQuantity

    Private bonusQuantityField As InvoiceItemDetailBonusQuantity

    Private priceField As InvoiceItemDetailPrice

    ''' <summary>
    ''' Unlike the amounts in the allowance and price classes, this has no Specified flag, so it is
    ''' always written; a line with no amount set writes 0. It is stored exactly as assigned, with
    ''' no link to Quantity or Price.
    ''' </summary>
    Private monetaryAmountField As Decimal

    Private packSizeField As InvoiceItemDetailPackSize

    Private packageField As InvoiceItemDetailPackage

    ''' <summary>
    ''' Each array here is written as a wrapper element named after its property, with one child per
    ''' entry. A Nothing array writes no wrapper, while a zero-length array writes an empty wrapper.
    ''' </summary>
    Private lineAllowancesOrChargesField() As InvoiceItemDetailLineAllowanceOrCharge

    Private lineTaxesField() As InvoiceItemDetailTax

    Private invoiceReferencesField() As InvoiceItemDetailInvoiceReference

    ''' <summary>
    ''' Each String entry becomes one Text element. For {"a", "b"} the output is a LineFreeText
    ''' element containing two Text children.
    ''' </summary>
    Private lineFreeTextField() As String

    Public Property LineItemNum() As Integer
        Get
            Return Me.lineItemNumField
        End Get
        Set(ByVal value As Integer)
            Me.lineItemNumField = Value
        End Set
    End Property

    Public Property StandardPartNumber() As String
        Get
            Return Me.standardPartNumberField
        End Get
        Set(ByVal value As String)
            Me.standardPartNumberField = Value
        End Set
    End Property

    Public Property BuyerPartNumber() As String
        Get
            Return Me.buyerPartNumberField
        End Get
        Set(ByVal value As String)
            Me.buyerPartNumberField = Value
        End Set
    End Property

    Public Property SellerPartNumber() As String
        Get
            Return Me.sellerPartNumberField
        End Get
        Set(ByVal value As String)
            Me.sellerPartNumberField = Value
        End Set
    End Property

    Public Property ItemDescription() As String
        Get
            Return Me.itemDescriptionField
        End Get
        Set(ByVal value As String)
            Me.itemDescriptionField = Value
        End Set
    End Property

    ''' <summary>
    ''' The three quantity properties use three distinct classes of the same shape, so a value of
    ''' InvoiceItemDetailQuantity cannot be assigned to DeliveredQuantity. Copy QuantityValue and
    ''' UnitOfMeasurement across instead.
    ''' </summary>
    Public Property Quantity() As InvoiceItemDetailQuantity
        Get
            Return Me.quantityField
        End Get
        Set(ByVal value As InvoiceItemDetailQuantity)
            Me.quantityField = Value
        End Set
    End Property

    Public Property DeliveredQuantity() As InvoiceItemDetailDeliveredQuantity
        Get
            Return Me.deliveredQuantityField
        End Get
        Set(ByVal value As InvoiceItemDetailDeliveredQuantity)
            Me.deliveredQuantityField = Value
        End Set
    End Property

    Public Property BonusQuantity() As InvoiceItemDetailBonusQuantity
        Get
            Return Me.bonusQuantityField
        End Get
        Set(ByVal value As InvoiceItemDetailBonusQuantity)
            Me.bonusQuantityField = Value
        End Set
    End Property

    Public Property Price() As InvoiceItemDetailPrice
        Get
            Return Me.priceField
        End Get
        Set(ByVal value As InvoiceItemDetailPrice)
            Me.priceField = Value
        End Set
    End Property

    Public Property MonetaryAmount() As Decimal
        Get
            Return Me.monetaryAmountField
        End Get
        Set(ByVal value As Decimal)
            Me.monetaryAmountField = Value
        End Set
    End Property

    Public Property PackSize() As InvoiceItemDetailPackSize
        Get
            Return Me.packSizeField
        End Get
        Set(ByVal value As InvoiceItemDetailPackSize)
            Me.packSizeField = Value
        End Set
    End Property

    Public Property Package() As InvoiceItemDetailPackage
        Get
            Return Me.packageField
        End Get
        Set(ByVal value As InvoiceItemDetailPackage)
            Me.packageField = Value
        End Set
    End Property

    ''' <summary>
    ''' XmlArrayItemAttribute names each child LineAllowanceOrCharge. IsNullable:=False means a
    ''' Nothing entry in the array is left out rather than written as an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("LineAllowanceOrCharge", IsNullable:=False)> _
    Public Property LineAllowancesOrCharges() As InvoiceItemDetailLineAllowanceOrCharge()
        Get
            Return Me.lineAllowancesOrChargesField
        End Get
        Set(ByVal value As InvoiceItemDetailLineAllowanceOrCharge())
            Me.lineAllowancesOrChargesField = Value
        End Set
    End Property

    ''' <summary>
    ''' Entries are named Tax, the same child name used by InvoiceSummary.SummaryTaxes. Each list
    ''' holds its own class, though, so line tax objects and summary tax objects are not
    ''' interchangeable.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Tax", IsNullable:=False)> _
    Public Property LineTaxes() As InvoiceItemDetailTax()
        Get
            Return Me.lineTaxesField
        End Get
        Set(ByVal value As InvoiceItemDetailTax())
            Me.lineTaxesField = Value
        End Set
    End Property

    ''' <summary>
    ''' With two references, the output is one InvoiceReferences element holding two
    ''' InvoiceReference children, each with ReferenceType before ReferenceNumber.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InvoiceReference", IsNullable:=False)> _
    Public Property InvoiceReferences() As InvoiceItemDetailInvoiceReference()
        Get
            Return Me.invoiceReferencesField
        End Get
        Set(ByVal value As InvoiceItemDetailInvoiceReference())
            Me.invoiceReferencesField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlArrayItemAttribute("Text", IsNullable:=False)> _
    Public Property LineFreeText() As String()
        Get
            Return Me.lineFreeTextField
        End Get
        Set(ByVal value As String())
            Me.lineFreeTextField = Value
        End Set
    End Property
End Class

''' <summary>
''' Measured quantity. QuantityValue has no Specified flag, so an instance created but never filled
''' still writes a value of 0 and no unit element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailQuantity

    Private quantityValueField As Decimal

    Private unitOfMeasurementField As String

    Public Property QuantityValue() As Decimal
        Get
            Return Me.quantityValueField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityValueField = Value
        End Set
    End Property

    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set(ByVal value As String)
            Me.unitOfMeasurementField = Value
        End Set
    End Property
End Class

''' <summary>
''' Same members as InvoiceItemDetailQuantity but a separate type, so the two share no code. An edit
''' to one does not reach the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailDeliveredQuantity

    Private quantityValueField As Decimal

    Private unitOfMeasurementField As String

    Public Property QuantityValue() As Decimal
        Get
            Return Me.quantityValueField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityValueField = Value
        End Set
    End Property

    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set(ByVal value As String)
            Me.unitOfMeasurementField = Value
        End Set
    End Property
End Class

''' <summary>
''' Third copy of the quantity shape. A change to how quantities are stored has to be repeated in
''' all three classes to keep them aligned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailBonusQuantity

    Private quantityValueField As Decimal

    Private unitOfMeasurementField As String

    Public Property QuantityValue() As Decimal
        Get
            Return Me.quantityValueField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityValueField = Value
        End Set
    End Property

    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set(ByVal value As String)
            Me.unitOfMeasurementField = Value
        End Set
    End Property
End Class

''' <summary>
''' Line price with optional net and gross values that are independent of each other. Neither is
''' computed from the other. Both, one or neither may be written, depending on the two Specified
''' flags. UnitOfMeasurement, being a String, is written whenever it is not Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailPrice

    Private netPriceField As Decimal

    ''' <summary>
    ''' Set this to True together with NetPrice. For example, NetPrice = 12.50 with this flag left
    ''' False gives a Price element with no NetPrice child, and a reader of that XML would see 0.
    ''' </summary>
    Private netPriceFieldSpecified As Boolean

    Private grossPriceField As Decimal

    Private grossPriceFieldSpecified As Boolean

    Private unitOfMeasurementField As String

    Public Property NetPrice() As Decimal
        Get
            Return Me.netPriceField
        End Get
        Set(ByVal value As Decimal)
            Me.netPriceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NetPriceSpecified() As Boolean
        Get
            Return Me.netPriceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.netPriceFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Has its own flag, so setting GrossPrice never makes NetPrice appear, and setting NetPrice
    ''' never makes GrossPrice appear.
    ''' </summary>
    Public Property GrossPrice() As Decimal
        Get
            Return Me.grossPriceField
        End Get
        Set(ByVal value As Decimal)
            Me.grossPriceField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property GrossPriceSpecified() As Boolean
        Get
            Return Me.grossPriceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.grossPriceFieldSpecified = Value
        End Set
    End Property

    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set(ByVal value As String)
            Me.unitOfMeasurementField = Value
        End Set
    End Property
End Class

''' <summary>
''' Quantity and unit pair. Quantity has no Specified flag, so it is written even when it is 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailPackSize

    Private quantityField As Decimal

    Private unitOfMeasurementField As String

    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityField = Value
        End Set
    End Property

    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set(ByVal value As String)
            Me.unitOfMeasurementField = Value
        End Set
    End Property
End Class

''' <summary>
''' Package details. The identifier and type strings are optional by being Nothing, while Quantity
''' is a plain Decimal that is always written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailPackage

    Private packageIdentifierField As String

    Private quantityField As Decimal

    Private unitOfMeasurementField As String

    Private packageTypeField As String

    Public Property PackageIdentifier() As String
        Get
            Return Me.packageIdentifierField
        End Get
        Set(ByVal value As String)
            Me.packageIdentifierField = Value
        End Set
    End Property

    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityField = Value
        End Set
    End Property

    Public Property UnitOfMeasurement() As String
        Get
            Return Me.unitOfMeasurementField
        End Get
        Set(ByVal value As String)
            Me.unitOfMeasurementField = Value
        End Set
    End Property

    Public Property PackageType() As String
        Get
            Return Me.packageTypeField
        End Get
        Set(ByVal value As String)
            Me.packageTypeField = Value
        End Set
    End Property
End Class

''' <summary>
''' Line-level allowance or charge, matching the header-level entry class member for member,
''' including the four Specified flags. The two share no type, so converting between them means
''' copying each value and each flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailLineAllowanceOrCharge

    Private groupTypeField As String

    Private calSequenceField As Integer

    Private calSequenceFieldSpecified As Boolean

    Private codeField As String

    Private percentField As Decimal

    Private percentFieldSpecified As Boolean

    Private monetaryAmountField As Decimal

    Private monetaryAmountFieldSpecified As Boolean

    Private quantityField As Decimal

    Private quantityFieldSpecified As Boolean

    Public Property GroupType() As String
        Get
            Return Me.groupTypeField
        End Get
        Set(ByVal value As String)
            Me.groupTypeField = Value
        End Set
    End Property

    Public Property CalSequence() As Integer
        Get
            Return Me.calSequenceField
        End Get
        Set(ByVal value As Integer)
            Me.calSequenceField = Value
        End Set
    End Property

    ''' <summary>
    ''' If CalSequence is set without this flag, the value is dropped on output with no error.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CalSequenceSpecified() As Boolean
        Get
            Return Me.calSequenceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.calSequenceFieldSpecified = Value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set(ByVal value As String)
            Me.codeField = Value
        End Set
    End Property

    Public Property Percent() As Decimal
        Get
            Return Me.percentField
        End Get
        Set(ByVal value As Decimal)
            Me.percentField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PercentSpecified() As Boolean
        Get
            Return Me.percentFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.percentFieldSpecified = Value
        End Set
    End Property

    Public Property MonetaryAmount() As Decimal
        Get
            Return Me.monetaryAmountField
        End Get
        Set(ByVal value As Decimal)
            Me.monetaryAmountField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property MonetaryAmountSpecified() As Boolean
        Get
            Return Me.monetaryAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.monetaryAmountFieldSpecified = Value
        End Set
    End Property

    Public Property Quantity() As Decimal
        Get
            Return Me.quantityField
        End Get
        Set(ByVal value As Decimal)
            Me.quantityField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property QuantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.quantityFieldSpecified = Value
        End Set
    End Property
End Class

''' <summary>
''' Line tax entry. TaxType and TaxFreeText are optional strings, and the three Decimal members each
''' carry a Specified flag. Nothing checks that TaxAmount matches TaxableAmount and TaxPercent: with
''' TaxableAmount 100 and TaxPercent 10, TaxAmount stays whatever was assigned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailTax

    Private taxTypeField As String

    Private taxPercentField As Decimal

    Private taxPercentFieldSpecified As Boolean

    ''' <summary>
    ''' Paired with its own flag, so a taxable amount of 0 is written only when that flag is True.
    ''' </summary>
    Private taxableAmountField As Decimal

    Private taxableAmountFieldSpecified As Boolean

    Private taxAmountField As Decimal

    Private taxAmountFieldSpecified As Boolean

    Private taxFreeTextField As String

    Public Property TaxType() As String
        Get
            Return Me.taxTypeField
        End Get
        Set(ByVal value As String)
            Me.taxTypeField = Value
        End Set
    End Property

    Public Property TaxPercent() As Decimal
        Get
            Return Me.taxPercentField
        End Get
        Set(ByVal value As Decimal)
            Me.taxPercentField = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading XML that contains a TaxPercent element sets this to True even when the value is 0. A
    ''' 0 rate therefore stays distinct from a missing one.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxPercentSpecified() As Boolean
        Get
            Return Me.taxPercentFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.taxPercentFieldSpecified = Value
        End Set
    End Property

    Public Property TaxableAmount() As Decimal
        Get
            Return Me.taxableAmountField
        End Get
        Set(ByVal value As Decimal)
            Me.taxableAmountField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxableAmountSpecified() As Boolean
        Get
            Return Me.taxableAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.taxableAmountFieldSpecified = Value
        End Set
    End Property

    Public Property TaxAmount() As Decimal
        Get
            Return Me.taxAmountField
        End Get
        Set(ByVal value As Decimal)
            Me.taxAmountField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxAmountSpecified() As Boolean
        Get
            Return Me.taxAmountFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.taxAmountFieldSpecified = Value
        End Set
    End Property

    Public Property TaxFreeText() As String
        Get
            Return Me.taxFreeTextField
        End Get
        Set(ByVal value As String)
            Me.taxFreeTextField = Value
        End Set
    End Property
End Class

''' <summary>
''' Pair of strings for a reference and its type. Neither is checked, and a Nothing in either omits
''' that child element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Public Class InvoiceItemDetailInvoiceReference

    Private referenceTypeField As String

    Private referenceNumberField As String

    Public Property ReferenceType() As String
        Get
            Return Me.referenceTypeField
        End Get
        Set(ByVal value As String)
            Me.referenceTypeField = Value
        End Set
    End Property

    Public Property ReferenceNumber() As String
        Get
            Return Me.referenceNumberField
        End Get
        Set(ByVal value As String)
            Me.referenceNumberField = Value
        End Set
    End Property
End Class

''' <summary>
''' Summary block, a named type with XmlRoot, so it can also be read or written as a document root.
''' It holds an optional line count, an optional payment date, the totals block and a list of
''' summary taxes. Nothing here compares NumberOfLines with the number of line objects that exist.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=False)> _
Public Class InvoiceSummary

    ''' <summary>
    ''' Written only when NumberOfLinesSpecified is True. For an invoice with three lines, set
    ''' NumberOfLines to 3 and the flag to True.
    ''' </summary>
    Private numberOfLinesField As Integer

    Private numberOfLinesFieldSpecified As Boolean

    ''' <summary>
    ''' With no DataType given, XmlSerializer writes a Date as an xs:dateTime that includes a time
    ''' part, not as a bare date. Until it is set, the field holds Date.MinValue.
    ''' </summary>
    Private paymentDateField As Date

    Private paymentDateFieldSpecified As Boolean

    Private invoiceTotalsField As InvoiceSummaryInvoiceTotals

    Private summaryTaxesField() As InvoiceSummaryTax

    Public Property NumberOfLines() As Integer
        Get
            Return Me.numberOfLinesField
        End Get
        Set(ByVal value As Integer)
            Me.numberOfLinesField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NumberOfLinesSpecified() As Boolean
        Get
            Return Me.numberOfLinesFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.numberOfLinesFieldSpecified = Value
        End Set
    End Property

    Public Property PaymentDate() As Date
        Get
            Return Me.paymentDateField
        End Get
        Set(ByVal value As Date)
            Me.paymentDateField = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting only this flag writes the default Date value, so assign PaymentDate as well whenever
    ''' the flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PaymentDateSpecified() As Boolean
        Get
            Return Me.paymentDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.paymentDateFieldSpecified = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned; while it is Nothing, no InvoiceTotals element is written.
    ''' </summary>
    Public Property InvoiceTotals() As InvoiceSummaryInvoiceTotals
        Get
            Return Me.invoiceTotalsField
        End Get
        Set(ByVal value As InvoiceSummaryInvoiceTotals)
            Me.invoiceTotalsField = Value
        End Set
    End Property

    ''' <summary>
    ''' The wrapper element is named SummaryTaxes and each entry Tax. A Nothing array omits the
    ''' wrapper, so a reader gets Nothing back. An empty array writes an empty SummaryTaxes element,
    ''' which reads back as a zero-length array.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Tax", IsNullable:=False)> _
    Public Property SummaryTaxes() As InvoiceSummaryTax()
        Get
            Return Me.summaryTaxesField
        End Get
        Set(ByVal value As InvoiceSummaryTax())
            Me.summaryTaxesField = Value
        End Set
    End Property
End Class
