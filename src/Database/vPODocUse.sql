-- What refers to a purchase document, one row a use: the documents made from it (their DocIDRef:
-- orders, cash and credit purchases, returns, deposits, payments, stock receipts), with the
-- referring document in UsedByDocID, and the payment and deposit-deduction lines that take it
-- (DocIDDT; UsedByDocID NULL). A document's own detail, description, cheque and VAT lines are part
-- of it, not a use of it. The POUsed... procedures count these rows.
CREATE VIEW vPODocUse AS
SELECT DocIDRef AS DocID, DocID AS UsedByDocID FROM POOrder
UNION ALL SELECT DocIDRef, DocID FROM POCash
UNION ALL SELECT DocIDRef, DocID FROM POCredit
UNION ALL SELECT DocIDRef, DocID FROM PODec
UNION ALL SELECT DocIDRef, DocID FROM PODeposit
UNION ALL SELECT DocIDRef, DocID FROM POPayment
UNION ALL SELECT DocIDRef, DocID FROM ICReceipt
UNION ALL SELECT DocIDDT, NULL FROM POPaymentDT
UNION ALL SELECT DocIDDT, NULL FROM PODepositTrans;
GO
