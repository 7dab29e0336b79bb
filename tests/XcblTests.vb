Imports System.IO
Imports System.Xml.Serialization
Imports VelraFen
Imports Xunit

Public Class XcblTests

    Private Shared Function Escrever(ByVal Documento As Object) As String
        Dim Texto As New StringWriter()
        Dim Serializador As New XmlSerializer(Documento.GetType())
        Serializador.Serialize(Texto, Documento)
        Return Texto.ToString()
    End Function

    Private Shared Function Ler(Of T)(ByVal Xml As String) As T
        Return CType(New XmlSerializer(GetType(T)).Deserialize(New StringReader(Xml)), T)
    End Function

    ' Job 1: an invoice filled by a program is written and read back as it was.
    <Fact>
    Public Sub Invoice_written_and_read_back_keeps_values_and_flags()
        Dim Cabecalho As New InvoiceHeader With {
            .InvoiceNumber = "FT 2026/15", .InvoiceDate = #2026-12-01#, .InvoiceCurrency = "EUR",
            .OrderNumbers = {"ENC-7"},
            .InvoiceReferences = {New InvoiceHeaderInvoiceReference With {.ReferenceType = "ON", .ReferenceNumber = "ENC-7"}},
            .OtherInvoiceDates = New InvoiceHeaderOtherInvoiceDates With {.InvoiceDueDate = #2026-12-31#, .InvoiceDueDateSpecified = True, .ShipDate = #2026-11-30#},
            .BuyerInformation = New InvoiceHeaderBuyerInformation With {.EANCode = "5600000000011", .Name = "Comprador", .Department = "Compras"},
            .SellerInformation = New InvoiceHeaderSellerInformation With {.EANCode = "5600000000028", .NIF = "500000000", .Name = "Vendedor"},
            .InvoiceAllowancesOrCharges = New InvoiceHeaderInvoiceAllowancesOrCharges With {
                .InvoiceAllowanceOrCharge = {New InvoiceHeaderInvoiceAllowancesOrChargesInvoiceAllowanceOrCharge With {
                    .GroupType = "A", .Code = "DESC", .Percent = 2.5D, .PercentSpecified = True}}}}
        Dim Linha As New InvoiceItemDetail With {
            .LineItemNum = 1, .SellerPartNumber = "ART-1", .ItemDescription = "Parafuso",
            .Quantity = New InvoiceItemDetailQuantity With {.QuantityValue = 3D, .UnitOfMeasurement = "UN"},
            .Price = New InvoiceItemDetailPrice With {.NetPrice = 2.5D, .NetPriceSpecified = True},
            .MonetaryAmount = 7.5D,
            .LineAllowancesOrCharges = {New InvoiceItemDetailLineAllowanceOrCharge With {.Code = "DESC", .MonetaryAmount = 0.75D, .MonetaryAmountSpecified = True}},
            .LineTaxes = {New InvoiceItemDetailTax With {.TaxType = "VAT", .TaxPercent = 23D, .TaxPercentSpecified = True, .TaxAmount = 1.73D, .TaxAmountSpecified = True}},
            .LineFreeText = {"Entrega parcial"}}
        Dim Factura As New Invoice With {
            .InvoiceHeader = Cabecalho,
            .InvoiceDetail = {Linha},
            .InvoiceSummary = New InvoiceSummary With {
                .NumberOfLines = 1, .NumberOfLinesSpecified = True,
                .InvoiceTotals = New InvoiceSummaryInvoiceTotals With {.NetValue = 7.5D, .NetValueSpecified = True, .TotalAmountPayable = 9.23D, .TotalAmountPayableSpecified = True},
                .SummaryTaxes = {New InvoiceSummaryTax With {.TaxType = "VAT", .TaxPercent = 23D, .TaxAmount = 1.73D, .TaxAmountSpecified = True}}}}

        Dim Xml = Escrever(Factura)
        Dim Lida = Ler(Of Invoice)(Xml)

        Assert.Contains("xmlns=""rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd""", Xml)
        Assert.Equal(Xml, Escrever(Lida))
        With Lida.InvoiceHeader
            Assert.Equal("FT 2026/15", .InvoiceNumber)
            Assert.Equal(#2026-12-01#, .InvoiceDate)
            Assert.Equal("ENC-7", .OrderNumbers(0))
            Assert.Equal("ENC-7", .InvoiceReferences(0).ReferenceNumber)
            Assert.True(.OtherInvoiceDates.InvoiceDueDateSpecified)
            Assert.Equal(#2026-12-31#, .OtherInvoiceDates.InvoiceDueDate)
            Assert.False(.OtherInvoiceDates.ShipDateSpecified)
            Assert.Equal("Compras", .BuyerInformation.Department)
            Assert.Equal("500000000", .SellerInformation.NIF)
            Assert.Equal(2.5D, .InvoiceAllowancesOrCharges.InvoiceAllowanceOrCharge(0).Percent)
            Assert.False(.InvoiceAllowancesOrCharges.InvoiceAllowanceOrCharge(0).MonetaryAmountSpecified)
        End With
        With Lida.InvoiceDetail(0)
            Assert.Equal(3D, .Quantity.QuantityValue)
            Assert.True(.Price.NetPriceSpecified)
            Assert.False(.Price.GrossPriceSpecified)
            Assert.Equal(0.75D, .LineAllowancesOrCharges(0).MonetaryAmount)
            Assert.Equal(1.73D, .LineTaxes(0).TaxAmount)
            Assert.Equal("Entrega parcial", .LineFreeText(0))
        End With
        Assert.Equal(9.23D, Lida.InvoiceSummary.InvoiceTotals.TotalAmountPayable)
        Assert.False(Lida.InvoiceSummary.InvoiceTotals.GrossValueSpecified)
        Assert.Equal(1.73D, Lida.InvoiceSummary.SummaryTaxes(0).TaxAmount)
    End Sub

    <Fact>
    Public Sub Flag_left_False_leaves_its_element_out()
        Dim Totais As New InvoiceSummaryInvoiceTotals With {.NetValue = 10D, .TotalAmountPayable = 12.3D, .TotalAmountPayableSpecified = True}
        Dim Xml = Escrever(New InvoiceSummary With {.NumberOfLines = 4, .InvoiceTotals = Totais})

        Assert.DoesNotContain("NetValue", Xml)
        Assert.DoesNotContain("NumberOfLines", Xml)
        Assert.Contains("<TotalAmountPayable>12.3</TotalAmountPayable>", Xml)
        Dim Lido = Ler(Of InvoiceSummary)(Xml)
        Assert.Equal(0D, Lido.InvoiceTotals.NetValue)
        Assert.False(Lido.InvoiceTotals.NetValueSpecified)
    End Sub

    Private Shared ReadOnly Encomenda As XElement =
        <Order xmlns="rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd">
            <OrderHeader>
                <OrderNumber>ENC-7</OrderNumber>
                <OrderDate>2026-11-28T00:00:00</OrderDate>
                <OrderCurrency>EUR</OrderCurrency>
                <OtherOrderDates><DeliveryDate>2026-12-05T00:00:00</DeliveryDate></OtherOrderDates>
                <BuyerInformation><EANCode>5600000000011</EANCode><Name>Comprador</Name></BuyerInformation>
                <SellerInformation><EANCode>5600000000028</EANCode><Name>Vendedor</Name></SellerInformation>
                <PaymentInstructions><PaymentMethod>TRF</PaymentMethod><PaymentTerm>30</PaymentTerm></PaymentInstructions>
                <InvoiceAllowancesOrCharges>
                    <InvoiceAllowanceOrCharge><Code>DESC</Code><Percent>2</Percent></InvoiceAllowanceOrCharge>
                </InvoiceAllowancesOrCharges>
                <HeaderTaxes><Tax><TaxType>VAT</TaxType><TaxPercent>23</TaxPercent></Tax></HeaderTaxes>
            </OrderHeader>
            <OrderDetail>
                <ItemDetail>
                    <LineItemNum>1</LineItemNum>
                    <SellerPartNumber>ART-1</SellerPartNumber>
                    <ItemDescriptions><Description>Parafuso</Description><Description>M6</Description></ItemDescriptions>
                    <Quantity><QuantityValue>3</QuantityValue><UnitOfMeasurement>UN</UnitOfMeasurement></Quantity>
                    <Price><NetPrice>2.50</NetPrice></Price>
                    <LineDeliveryInformation>
                        <DeliveryPlaceDetail><EANCode>5600000000035</EANCode><Quantity><QuantityValue>3</QuantityValue></Quantity></DeliveryPlaceDetail>
                    </LineDeliveryInformation>
                    <Package><PackageType>CX</PackageType><Quantity>1</Quantity></Package>
                    <LineAllowancesOrCharges><LineAllowanceOrCharge><Code>DESC</Code><Quantity>1</Quantity></LineAllowanceOrCharge></LineAllowancesOrCharges>
                    <LineTaxes><Tax><TaxType>VAT</TaxType><TaxPercent>23</TaxPercent></Tax></LineTaxes>
                </ItemDetail>
            </OrderDetail>
            <OrderSummary>
                <NumberOfLines>1</NumberOfLines>
                <OrderTotals><NetValue>7.50</NetValue><TotalAmountPayable>9.23</TotalAmountPayable></OrderTotals>
            </OrderSummary>
        </Order>

    ' Job 2: an xCBL order document is read into Order and written back.
    <Fact>
    Public Sub Order_document_is_read_and_written_back()
        Dim Lida = Ler(Of Order)(Encomenda.ToString())

        With Lida.OrderHeader
            Assert.Equal("ENC-7", .OrderNumber)
            Assert.Equal(#2026-11-28#, .OrderDate)
            Assert.True(.OtherOrderDates.DeliveryDateSpecified)
            Assert.False(.OtherOrderDates.PickupDateSpecified)
            Assert.Equal("Vendedor", .SellerInformation.Name)
            Assert.Equal("30", .PaymentInstructions.PaymentTerm)
            Assert.Equal(2D, .InvoiceAllowancesOrCharges.InvoiceAllowanceOrCharge(0).Percent)
            Assert.Equal(23D, .HeaderTaxes(0).TaxPercent)
        End With
        With Lida.OrderDetail.Single()
            Assert.Equal(1, .LineItemNum)
            Assert.Equal({"Parafuso", "M6"}, .ItemDescriptions)
            Assert.Equal(3D, .Quantity.QuantityValue)
            Assert.Equal(2.5D, .Price.NetPrice)
            Assert.Equal("5600000000035", .LineDeliveryInformation(0).EANCode)
            Assert.Equal("CX", .Package.PackageType)
            Assert.True(.LineAllowancesOrCharges(0).QuantitySpecified)
            Assert.Equal(23D, .LineTaxes(0).TaxPercent)
        End With
        Assert.Equal(9.23D, Lida.OrderSummary.OrderTotals.TotalAmountPayable)

        Dim Escrita = XElement.Parse(Escrever(Lida))
        Dim xcbl As XNamespace = "rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"
        Assert.Equal("ENC-7", Escrita.Element(xcbl + "OrderHeader").Element(xcbl + "OrderNumber").Value)
        Assert.Equal(2, Escrita.Descendants(xcbl + "Description").Count())
        Assert.Equal("9.23", Escrita.Descendants(xcbl + "TotalAmountPayable").Single().Value)
        Assert.Empty(Escrita.Descendants(xcbl + "PickupDate"))
    End Sub

    <Fact>
    Public Sub OrderDetail_element_is_read_on_its_own()
        Dim xcbl As XNamespace = "rrn:org.xcbl:schemas/xcbl/v3_5/xcbl35.xsd"
        Dim Detalhe = Ler(Of OrderDetail1)(Encomenda.Element(xcbl + "OrderDetail").ToString())

        Assert.Equal("ART-1", Detalhe.ItemDetail.Single().SellerPartNumber)
    End Sub

End Class
