-- Bills with their grand totals: the sales documents (SOSale), the credit purchases (POCredit)
-- and the purchase debit notes (PODec) that are not canceled; a purchase bill's VendorID stands in
-- the party column (CustID). POPayment's receipt checks join it on DocID to compare a bill's
-- GrandTotal with the amount paid.
CREATE VIEW vSOSaleBill AS
SELECT
    SOSale.DocID,
    SOSale.DocType,
    SOSale.DocCode,
    SOSale.DocDate,
    SOSale.CustID,
    SOSale.GrandTotal
FROM SOSale
WHERE ISNULL(SOSale.IsCanceled, N'N') <> N'Y'
UNION ALL
SELECT POCredit.DocID, N'POCredit', POCredit.DocCode, POCredit.DocDate, POCredit.VendorID, POCredit.GrandTotal
FROM POCredit
WHERE ISNULL(POCredit.IsCanceled, N'N') <> N'Y'
UNION ALL
SELECT PODec.DocID, N'PODec', PODec.DocCode, PODec.DocDate, PODec.VendorID, PODec.GrandTotal
FROM PODec
WHERE ISNULL(PODec.IsCanceled, N'N') <> N'Y';
GO
