' Reads an xCBL 3.5 order and writes the xCBL 3.5 invoice for it.
' Usage: mono Example.exe <order file> <invoice number> <invoice file>

Imports System.IO
Imports System.Xml.Serialization
Imports VelraFen
Imports VelraFen.Cyraren

Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length < 3 Then
            Console.WriteLine("usage: Example.exe <order file> <invoice number> <invoice file>")
            Return 1
        End If

        Dim Encomenda As Order
        Try
            Using Ficheiro = File.OpenRead(args(0))
                Encomenda = CType(New XmlSerializer(GetType(Order)).Deserialize(Ficheiro), Order)
            End Using
        Catch ex As Exception
            Console.WriteLine(args(0) & ": " & ex.Message & If(ex.InnerException Is Nothing, "", " " & ex.InnerException.Message))
            Return 1
        End Try

        Dim Cabecalho = Encomenda.OrderHeader
        Console.WriteLine("Order " & Cabecalho.OrderNumber)
        Dim Linhas As New List(Of InvoiceItemDetail)
        For Each Item In Encomenda.OrderDetail
            Console.WriteLine(Item.LineItemNum & "  " & Item.SellerPartNumber & "  " & Item.Quantity.QuantityValue & "  " & Item.Price.NetPrice)
            Dim Valor = ArredSQL(Item.Quantity.QuantityValue * Item.Price.NetPrice, 2)
            Dim Taxa = Item.LineTaxes(0).TaxPercent
            Linhas.Add(New InvoiceItemDetail With {
                .LineItemNum = Item.LineItemNum,
                .SellerPartNumber = Item.SellerPartNumber,
                .ItemDescription = Item.ItemDescriptions(0),
                .Quantity = New InvoiceItemDetailQuantity With {.QuantityValue = Item.Quantity.QuantityValue, .UnitOfMeasurement = Item.Quantity.UnitOfMeasurement},
                .Price = New InvoiceItemDetailPrice With {.NetPrice = Item.Price.NetPrice, .NetPriceSpecified = True},
                .MonetaryAmount = Valor,
                .LineTaxes = {New InvoiceItemDetailTax With {
                    .TaxType = "VAT", .TaxPercent = Taxa, .TaxPercentSpecified = True,
                    .TaxableAmount = Valor, .TaxableAmountSpecified = True,
                    .TaxAmount = CalculoIva(False, Valor, Taxa / 100, 2), .TaxAmountSpecified = True}}})
        Next

        Dim Liquido = Linhas.Sum(Function(l) l.MonetaryAmount)
        Dim Imposto = Linhas.Sum(Function(l) l.LineTaxes(0).TaxAmount)
        Dim Factura As New Invoice With {
            .InvoiceHeader = New InvoiceHeader With {
                .InvoiceNumber = args(1),
                .InvoiceDate = Today,
                .OrderNumbers = {Cabecalho.OrderNumber},
                .InvoiceCurrency = Cabecalho.OrderCurrency,
                .BuyerInformation = New InvoiceHeaderBuyerInformation With {.EANCode = Cabecalho.BuyerInformation.EANCode, .Name = Cabecalho.BuyerInformation.Name},
                .SellerInformation = New InvoiceHeaderSellerInformation With {.EANCode = Cabecalho.SellerInformation.EANCode, .Name = Cabecalho.SellerInformation.Name}},
            .InvoiceDetail = Linhas.ToArray(),
            .InvoiceSummary = New InvoiceSummary With {
                .NumberOfLines = Linhas.Count, .NumberOfLinesSpecified = True,
                .InvoiceTotals = New InvoiceSummaryInvoiceTotals With {
                    .NetValue = Liquido, .NetValueSpecified = True,
                    .TotalTaxAmount = Imposto, .TotalTaxAmountSpecified = True,
                    .TotalAmountPayable = Liquido + Imposto, .TotalAmountPayableSpecified = True}}}

        Using Ficheiro = File.Create(args(2))
            Dim Serializador As New XmlSerializer(GetType(Invoice))
            Serializador.Serialize(Ficheiro, Factura)
        End Using
        Console.WriteLine("Invoice " & args(1) & " written to " & args(2) & ": " & Liquido & " + VAT " & Imposto & " = " & (Liquido + Imposto))
        Return 0
    End Function

End Module
