-- Sale bills with their grand totals: the sales documents (SOSale) that are not canceled.
-- POPayment's receipt checks join it on DocID to compare a bill's GrandTotal with the amount paid.
CREATE VIEW vSOSaleBill AS
SELECT
    SOSale.DocID,
    SOSale.DocType,
    SOSale.DocCode,
    SOSale.DocDate,
    SOSale.CustID,
    SOSale.GrandTotal
FROM SOSale
WHERE ISNULL(SOSale.IsCanceled, N'N') <> N'Y';
GO
