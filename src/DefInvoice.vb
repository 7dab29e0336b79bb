' Classes that XmlSerializer maps to and from an invoice document in the xcbl35 namespace named by
' the attributes. Invoice is the root element and holds one header, an array of item details and a
' summary, while InvoiceHeader holds strings, a date, string arrays and one nested object per
' remaining property. The classes only store values: reading builds them through parameterless
' constructors and property setters, writing reads the same properties back, and element names and
' nesting come from the property names and serialization attributes. Optional dates follow the
' Specified convention, where an XML-ignored Boolean decides whether the matching element is
' written.
Imports System.Xml.Serialization
Imports System
Imports System.Xml
Imports Microsoft.VisualBasic.FileIO

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=False)> _
Partial Public Class Invoice

    ''' <summary>
    ''' A Nothing header leaves the InvoiceHeader element out of the written XML, as for the other
    ''' object properties here.
    ''' </summary>
    Private invoiceHeaderField As InvoiceHeader

    ''' <summary>
    ''' Written as an InvoiceDetail wrapper with one child per entry; the item attribute gives no
    ''' name, so each child is named after its type, InvoiceItemDetail, and with IsNullable False
    ''' any Nothing entries are skipped.
    ''' </summary>
    Private invoiceDetailField() As InvoiceItemDetail

    ''' <summary>
    ''' Plain reference with no default; it stays Nothing until the caller assigns it.
    ''' </summary>
    Private invoiceSummaryField As InvoiceSummary

    '''<remarks/>
    Public Property InvoiceHeader() As InvoiceHeader
        Get
            Return Me.invoiceHeaderField
        End Get
        Set(ByVal value As InvoiceHeader)
            Me.invoiceHeaderField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
    Public Property InvoiceDetail() As InvoiceItemDetail()
        Get
            ' The setter keeps the caller's array itself, not a copy, so later changes to that
            ' array show in this invoice.
            Return Me.invoiceDetailField
        End Get
        Set(ByVal value As InvoiceItemDetail())
            Me.invoiceDetailField = value
        End Set
    End Property

    '''<remarks/>
    Public Property InvoiceSummary() As InvoiceSummary
        Get
            Return Me.invoiceSummaryField
        End Get
        Set(ByVal value As InvoiceSummary)
            Me.invoiceSummaryField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
  System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd", IsNullable:=False)> _
Partial Public Class InvoiceHeader

    ''' <summary>
    ''' A String, so the number is written exactly as given, with no numeric formatting.
    ''' </summary>
    Private invoiceNumberField As String
    Private typeOfDocumentField As String
    Private invoiceTypeField As String
    ''' <summary>
    ''' With no Specified flag this date is always written, as the Date default value if never set;
    ''' without a DataType attribute it is serialized as a full xs:dateTime rather than a date only.
    ''' </summary>
    Private invoiceDateField As Date
    ''' <summary>
    ''' Arrays here serialize as a wrapper named after the property, holding items named by its
    ''' XmlArrayItem attribute; a Nothing array omits the wrapper.
    ''' </summary>
    Private orderNumbersField() As String
    Private aSNNumbersField() As String
    Private invoiceReferencesField() As InvoiceHeaderInvoiceReference
    Private invoiceCurrencyField As String
    ''' <summary>
    ''' Its own Specified flags decide which of its dates are written.
    ''' </summary>
    Private otherInvoiceDatesField As InvoiceHeaderOtherInvoiceDates
    Private buyerInformationField As InvoiceHeaderBuyerInformation
    Private sellerInformationField As InvoiceHeaderSellerInformation
    Private billToPartyInformationField As InvoiceHeaderBillToPartyInformation
    Private deliveryPlaceInformationField As InvoiceHeaderDeliveryPlaceInformation
    Private emiInformationField As InvoiceHeaderEmiInformation
    Private recInformationField As InvoiceHeaderRecInformation
    Private shipFromPartyField As InvoiceHeaderShipFromParty
    Private transportInformationField As InvoiceHeaderTransportInformation
    Private invoiceAllowancesOrChargesField As InvoiceHeaderInvoiceAllowancesOrCharges
    ''' <summary>
    ''' Each entry becomes a Text element inside HeaderFreeText.
    ''' </summary>
    Private headerFreeTextField() As String

    Public Sub New()
        MyBase.New()
        ' XmlSerializer also calls this constructor when reading, so a document without
        ' TypeOfDocument or InvoiceType elements keeps these defaults instead of Nothing.
        Me.typeOfDocumentField = "Invoice"
        Me.invoiceTypeField = "Original"
    End Sub


    Public Property InvoiceNumber() As String
        Get
            Return Me.invoiceNumberField
        End Get
        Set(ByVal value As String)
            Me.invoiceNumberField = value
        End Set
    End Property

    Public Property TypeOfDocument() As String
        Get
            Return Me.typeOfDocumentField
        End Get
        Set(ByVal value As String)
            Me.typeOfDocumentField = value
        End Set
    End Property

    Public Property InvoiceType() As String
        Get
            Return Me.invoiceTypeField
        End Get
        Set(ByVal value As String)
            Me.invoiceTypeField = value
        End Set
    End Property

    Public Property InvoiceDate() As Date
        Get
            Return Me.invoiceDateField
        End Get
        Set(ByVal value As Date)
            Me.invoiceDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Gives &lt;OrderNumbers&gt;&lt;OrderNumber&gt;…&lt;/OrderNumber&gt;&lt;/OrderNumbers&gt;;
    ''' Nothing strings in the array are skipped because IsNullable is False.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("OrderNumber", IsNullable:=False)> _
    Public Property OrderNumbers() As String()
        Get
            Return Me.orderNumbersField
        End Get
        Set(ByVal value As String())
            Me.orderNumbersField = value
        End Set
    End Property

    ''' <summary>
    ''' Same wrapper pattern, with ASNNumber item elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("ASNNumber", IsNullable:=False)> _
    Public Property ASNNumbers() As String()
        Get
            Return Me.aSNNumbersField
        End Get
        Set(ByVal value As String())
            Me.aSNNumbersField = value
        End Set
    End Property

    ''' <summary>
    ''' Each reference becomes an InvoiceReference element holding ReferenceType and ReferenceNumber
    ''' children.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("InvoiceReference", IsNullable:=False)> _
    Public Property InvoiceReferences() As InvoiceHeaderInvoiceReference()
        Get
            Return Me.invoiceReferencesField
        End Get
        Set(ByVal value As InvoiceHeaderInvoiceReference())
            Me.invoiceReferencesField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored and written as given; nothing in these classes checks its value.
    ''' </summary>
    Public Property InvoiceCurrency() As String
        Get
            Return Me.invoiceCurrencyField
        End Get
        Set(ByVal value As String)
            Me.invoiceCurrencyField = value
        End Set
    End Property

    Public Property OtherInvoiceDates() As InvoiceHeaderOtherInvoiceDates
        Get
            Return Me.otherInvoiceDatesField
        End Get
        Set(ByVal value As InvoiceHeaderOtherInvoiceDates)
            Me.otherInvoiceDatesField = value
        End Set
    End Property

    Public Property BuyerInformation() As InvoiceHeaderBuyerInformation
        Get
            Return Me.buyerInformationField
        End Get
        Set(ByVal value As InvoiceHeaderBuyerInformation)
            Me.buyerInformationField = value
        End Set
    End Property

    Public Property SellerInformation() As InvoiceHeaderSellerInformation
        Get
            Return Me.sellerInformationField
        End Get
        Set(ByVal value As InvoiceHeaderSellerInformation)
            Me.sellerInformationField = value
        End Set
    End Property

    Public Property BillToPartyInformation() As InvoiceHeaderBillToPartyInformation
        Get
            Return Me.billToPartyInformationField
        End Get
        Set(ByVal value As InvoiceHeaderBillToPartyInformation)
            Me.billToPartyInformationField = value
        End Set
    End Property

    Public Property DeliveryPlaceInformation() As InvoiceHeaderDeliveryPlaceInformation
        Get
            Return Me.deliveryPlaceInformationField
        End Get
        Set(ByVal value As InvoiceHeaderDeliveryPlaceInformation)
            Me.deliveryPlaceInformationField = value
        End Set
    End Property

    Public Property EmiInformation() As InvoiceHeaderEmiInformation
        Get
            Return Me.emiInformationField
        End Get
        Set(ByVal value As InvoiceHeaderEmiInformation)
            Me.emiInformationField = value
        End Set
    End Property

    Public Property RecInformation() As InvoiceHeaderRecInformation
        Get
            Return Me.recInformationField
        End Get
        Set(ByVal value As InvoiceHeaderRecInformation)
            Me.recInformationField = value
        End Set
    End Property

    Public Property ShipFromParty() As InvoiceHeaderShipFromParty
        Get
            Return Me.shipFromPartyField
        End Get
        Set(ByVal value As InvoiceHeaderShipFromParty)
            Me.shipFromPartyField = value
        End Set
    End Property


    Public Property TransportInformation() As InvoiceHeaderTransportInformation
        Get
            Return Me.transportInformationField
        End Get
        Set(ByVal value As InvoiceHeaderTransportInformation)
            Me.transportInformationField = value
        End Set
    End Property

    Public Property InvoiceAllowancesOrCharges() As InvoiceHeaderInvoiceAllowancesOrCharges
        Get
            Return Me.invoiceAllowancesOrChargesField
        End Get
        Set(ByVal value As InvoiceHeaderInvoiceAllowancesOrCharges)
            Me.invoiceAllowancesOrChargesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlArrayItemAttribute("Text", IsNullable:=False)> _
    Public Property HeaderFreeText() As String()
        Get
            Return Me.headerFreeTextField
        End Get
        Set(ByVal value As String())
            Me.headerFreeTextField = value
        End Set
    End Property
End Class


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
  System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class InvoiceHeaderInvoiceReference

    ''' <summary>
    ''' AnonymousType makes this class map to the unnamed complex type inside an InvoiceReference
    ''' element rather than to a named schema type.
    ''' </summary>
    Private referenceTypeField As String

    Private referenceNumberField As String

    '''<remarks/>
    Public Property ReferenceType() As String
        Get
            Return Me.referenceTypeField
        End Get
        Set(ByVal value As String)
            Me.referenceTypeField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ReferenceNumber() As String
        Get
            Return Me.referenceNumberField
        End Get
        Set(ByVal value As String)
            Me.referenceNumberField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd")> _
Partial Public Class InvoiceHeaderOtherInvoiceDates

    Private deliveryDateField As Date
    ''' <summary>
    ''' Each Date here is paired with a Specified flag: XmlSerializer writes the date only when its
    ''' flag is True and sets the flag when it reads the element, so assigning DeliveryDate alone
    ''' leaves it out of the output.
    ''' </summary>
    Private deliveryDateFieldSpecified As Boolean
    Private invoiceDueDateField As Date
    Private invoiceDueDateFieldSpecified As Boolean
    ''' <summary>
    ''' Text with no flag, omitted only while Nothing.
    ''' </summary>
    Private invoiceDueDaysField As String
    Private shipDateField As Date
    Private shipDateFieldSpecified As Boolean
    Private endServiceDateField As Date
    Private endServiceDateFieldSpecified As Boolean

    '''<remarks/>
    Public Property DeliveryDate() As Date
        Get
            ' Returns the stored value whatever the flag says; after reading a document without
            ' this element it holds the Date default, so check DeliveryDateSpecified first.
            Return Me.deliveryDateField
        End Get
        Set(ByVal value As Date)
            Me.deliveryDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DeliveryDateSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag itself out of the XML.
            Return Me.deliveryDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.deliveryDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property InvoiceDueDate() As Date
        Get
            ' Written only when InvoiceDueDateSpecified is True.
            Return Me.invoiceDueDateField
        End Get
        Set(ByVal value As Date)
            Me.invoiceDueDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property InvoiceDueDateSpecified() As Boolean
        Get
            Return Me.invoiceDueDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.invoiceDueDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property InvoiceDueDays() As String
        Get
            Return Me.invoiceDueDaysField
        End Get
        Set(ByVal value As String)
            Me.invoiceDueDaysField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ShipDate() As Date
        Get
            ' Written only when ShipDateSpecified is True.
            Return Me.shipDateField
        End Get
        Set(ByVal value As Date)
            Me.shipDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ShipDateSpecified() As Boolean
        Get
            Return Me.shipDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.shipDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    Public Property EndServiceDate() As Date
        Get
            ' Written only when EndServiceDateSpecified is True.
            Return Me.endServiceDateField
        End Get
        Set(ByVal value As Date)
            Me.endServiceDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property EndServiceDateSpecified() As Boolean
        Get
            ' Like the other flags, it must be set to True by hand after assigning EndServiceDate.
            Return Me.endServiceDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.endServiceDateFieldSpecified = value
        End Set
    End Property
End Class
