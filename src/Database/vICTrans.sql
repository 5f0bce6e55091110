-- Stock on hand, line by line: one row per stock movement line (ICTrans + ICTransDT) with AmtQty
-- signed by the movement's direction (EffectsStock '+' in, '-' out, anything else 0), so that
-- SUM(AmtQty) by ProductID is the quantity in stock (CMProduct.ProductInStock).
CREATE VIEW vICTrans AS
SELECT ICTrans.DocID, ICTrans.DocType, ICTrans.DocCode, ICTrans.DocDate, ICTrans.EffectsStock,
       ICTransDT.DTID, ICTransDT.ProductID, ICTransDT.ProductName, ICTransDT.UnitID,
       ICTransDT.WHID, ICTransDT.ShelfID,
       CAST(CASE ICTrans.EffectsStock
                WHEN '+' THEN ISNULL(ICTransDT.AmtQty, 0)
                WHEN '-' THEN 0 - ISNULL(ICTransDT.AmtQty, 0)
                ELSE 0
            END AS decimal(18,4)) AS AmtQty,
       ICTransDT.AmtPrice, ICTransDT.AmtTotal, ICTransDT.ListNo
FROM ICTrans INNER JOIN ICTransDT ON ICTrans.DocID = ICTransDT.DocID;
GO
