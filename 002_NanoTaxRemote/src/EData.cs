/*
 * Holds the receipt data sent with a signature request and turns it into the fixed 17-string array
 * that RemoteDriver joins with '/'. Text fields pass through unchanged, and the five net amounts,
 * four VAT amounts and the total are formatted as plain two-decimal numbers.
 */
using System.Globalization;

namespace NanoTaxRemote
{
    public class EData
    {
        public string IssuerTIN { get; set; }

        public string CustomerTIN { get; set; }

        public string VariousInfo { get; set; }

        public string ReceiptType { get; set; }

        public string ReceiptSeriesType { get; set; }

        public string ReceiptNo { get; set; }

        public decimal NetA { get; set; }

        public decimal NetB { get; set; }

        public decimal NetC { get; set; }

        public decimal NetD { get; set; }

        public decimal NetE { get; set; }

        public decimal VAT_A { get; set; }

        public decimal VAT_B { get; set; }

        public decimal VAT_C { get; set; }

        public decimal VAT_D { get; set; }

        public decimal ReceiptTotal { get; set; }

        public string CurrencyType { get; set; }

        internal string[] To17FieldsArray()
        {
            // Greek culture is only a base: the overrides give a dot decimal and no grouping, so
            // 1234.5 formats as "1234.50" whatever the machine's locale.
            var amountCulture = new CultureInfo("el-GR");
            amountCulture.NumberFormat.NumberDecimalDigits = 2;
            amountCulture.NumberFormat.NumberDecimalSeparator = ".";
            amountCulture.NumberFormat.NumberGroupSeparator = "";

            // Field order is fixed: TINs, info, receipt type, series and number, then the amounts,
            // then the currency. Null text fields become empty segments when joined.
            return new string[17] {IssuerTIN, CustomerTIN, VariousInfo,
                                   ReceiptType, ReceiptSeriesType, ReceiptNo,
                                   NetA.ToString("N2", amountCulture),
                                   NetB.ToString("N2", amountCulture),
                                   NetC.ToString("N2", amountCulture),
                                   NetD.ToString("N2", amountCulture),
                                   NetE.ToString("N2", amountCulture),
                                   VAT_A.ToString("N2", amountCulture),
                                   VAT_B.ToString("N2", amountCulture),
                                   VAT_C.ToString("N2", amountCulture),
                                   VAT_D.ToString("N2", amountCulture),
                                   ReceiptTotal.ToString("N2", amountCulture),
                                   CurrencyType };
        }
    }
}
