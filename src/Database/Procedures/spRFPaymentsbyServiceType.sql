-- params: @DateFrom, @DateTo, @ReportType
-- Care-of commission paid between the dates (RFPaymentsCareofServiceType.PaymentDate), one row
-- per track and care-of. Col1..Col15 hold the amounts paid on the service types in the order the
-- form labels the report's columns (regular service types by name); Total is the whole payment.
-- when @ReportType = 1
SELECT x.TrackNumber, max(r.TrackDate) AS TrackDate, max(x.PaymentDate) AS PaymentDate, coalesce(max(p.PatientName), '') AS PatientName,
    coalesce(max(r.CareOf), '') AS CareOfCode, coalesce(max(c.CAREOf_NAME), '') AS CareOf,
    sum(CASE WHEN n.No = 1 THEN x.RFAmountPaid ELSE 0 END) AS Col1, sum(CASE WHEN n.No = 2 THEN x.RFAmountPaid ELSE 0 END) AS Col2,
    sum(CASE WHEN n.No = 3 THEN x.RFAmountPaid ELSE 0 END) AS Col3, sum(CASE WHEN n.No = 4 THEN x.RFAmountPaid ELSE 0 END) AS Col4,
    sum(CASE WHEN n.No = 5 THEN x.RFAmountPaid ELSE 0 END) AS Col5, sum(CASE WHEN n.No = 6 THEN x.RFAmountPaid ELSE 0 END) AS Col6,
    sum(CASE WHEN n.No = 7 THEN x.RFAmountPaid ELSE 0 END) AS Col7, sum(CASE WHEN n.No = 8 THEN x.RFAmountPaid ELSE 0 END) AS Col8,
    sum(CASE WHEN n.No = 9 THEN x.RFAmountPaid ELSE 0 END) AS Col9, sum(CASE WHEN n.No = 10 THEN x.RFAmountPaid ELSE 0 END) AS Col10,
    sum(CASE WHEN n.No = 11 THEN x.RFAmountPaid ELSE 0 END) AS Col11, sum(CASE WHEN n.No = 12 THEN x.RFAmountPaid ELSE 0 END) AS Col12,
    sum(CASE WHEN n.No = 13 THEN x.RFAmountPaid ELSE 0 END) AS Col13, sum(CASE WHEN n.No = 14 THEN x.RFAmountPaid ELSE 0 END) AS Col14,
    sum(CASE WHEN n.No = 15 THEN x.RFAmountPaid ELSE 0 END) AS Col15, sum(x.RFAmountPaid) AS Total
FROM RFPaymentsCareofServiceType x
LEFT OUTER JOIN (SELECT a.ServiceType, (SELECT count(*) FROM (SELECT DISTINCT ServiceType FROM ServiceSetup WHERE coalesce(IrregularService, 0) = 0) b WHERE b.ServiceType < a.ServiceType) + 1 AS No
    FROM (SELECT DISTINCT ServiceType FROM ServiceSetup WHERE coalesce(IrregularService, 0) = 0) a) n ON n.ServiceType = x.ServiceType
LEFT OUTER JOIN Registration r ON r.TrackNumber = x.TrackNumber
LEFT OUTER JOIN Patient p ON p.PatientId = r.PatientID
LEFT OUTER JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
WHERE x.PaymentDate >= @DateFrom AND x.PaymentDate <= @DateTo
GROUP BY x.TrackNumber
ORDER BY CareOf, x.TrackNumber;
