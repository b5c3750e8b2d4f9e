-- params: @RecordName, @DateFrom, @DateTo, @Administrator, @EntryBy, @TrackNo, @ID, @ReceiptNumber, @DepartmentName
-- Patient management records, picked by @RecordName; each section returns the grid the search
-- window (FormGeneralSearchWithOrder) shows.

-- when @RecordName = 'PMS_SeviceRemain'
-- Services (tests, JobType 'T') booked for @DateFrom to @DateTo whose report is not generated
-- yet, with whether the sample is collected; an administrator (@Administrator = 1) sees every
-- registration, another user only those @EntryBy made.
SELECT r.TrackNumber, r.PatientID, p.PatientName, i.Description AS ServiceCode,
    (SELECT ServiceTitle FROM ServiceSetup WHERE ServiceCode = i.Description LIMIT 1) AS ServiceTitle,
    i.AppointmentDate, CASE WHEN coalesce(i.SampleCollection, '0') = '1' THEN 'Yes' ELSE 'No' END AS SampleCollected
FROM RegistrationItems i
JOIN Registration r ON r.TrackNumber = i.TrackNumber
LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE i.JobType = 'T' AND coalesce(i.ReportGeneration, 0) = 0
    AND i.AppointmentDate BETWEEN @DateFrom AND @DateTo
    AND (@Administrator = 1 OR r.EntryBy = @EntryBy)
ORDER BY r.TrackNumber, i.Description;

-- when @RecordName = 'PMS_DiagnosticReportStatus'
-- Generated reports of the department (TestReports.Department; all when @DepartmentName is empty)
-- made from @DateFrom to @DateTo, with their status and patient (PMS_TestReportStatus).
SELECT t.Name AS ReportName, g.TrackNumber, coalesce(g.ReportStatus, '') AS ReportStatus, coalesce(g.StatusBy, '') AS StatusBy,
    coalesce(g.StatusNote, '') AS StatusNote, g.StatusOn, coalesce(d.DOCTOR_NAME, g.TransferTo, '') AS TransferTo,
    g.PatientID, p.PatientName, g.ReportFormat, coalesce(g.ServiceList, '') AS ServiceList, p.PatientSex, p.PatientPhone2,
    p.PatientAddressLine1, p.PatientCity, CAST(substr(coalesce(r.PatientTrackAge, ''), 1, 3) AS INTEGER) || ' Y' AS PatientAge, g.ReportCode
FROM GeneratedReports g
INNER JOIN TestReports t ON t.Code = g.ReportCode
LEFT JOIN Registration r ON r.TrackNumber = g.TrackNumber
LEFT JOIN Patient p ON p.PatientId = g.PatientID
LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = g.TransferTo
WHERE coalesce(g.PF_ReportDateTime, g.entryon) >= @DateFrom AND coalesce(g.PF_ReportDateTime, g.entryon) <= @DateTo
    AND (coalesce(@DepartmentName, '') = '' OR t.Department = @DepartmentName)
ORDER BY g.TrackNumber, t.Name;

-- when @RecordName IN ('PMS_NotApprovedReports', 'PMS_RejectedReports', 'PMS_TransferredReports')
-- Reports of the department generated on @DateFrom to the end of @DateTo that are not yet
-- approved, rejected, or transferred to a doctor (PMS_TestReportGenerate3's lists; the track
-- number comes first, as the form takes it from the picked row).
SELECT g.TrackNumber, t.Name AS ReportName, g.PatientID, p.PatientName, coalesce(g.ReportStatus, '') AS ReportStatus,
    coalesce(g.StatusNote, '') AS StatusNote, coalesce(g.PF_ReportDateTime, g.entryon) AS ReportDateTime
FROM GeneratedReports g
INNER JOIN TestReports t ON t.Code = g.ReportCode
LEFT JOIN Patient p ON p.PatientId = g.PatientID
WHERE date(coalesce(g.PF_ReportDateTime, g.entryon)) BETWEEN date(@DateFrom) AND date(@DateTo)
    AND (coalesce(@DepartmentName, '') = '' OR t.Department = @DepartmentName)
    AND CASE @RecordName WHEN 'PMS_RejectedReports' THEN coalesce(g.ReportStatus, '') = 'Rejected'
        WHEN 'PMS_TransferredReports' THEN coalesce(g.ReportStatus, '') = 'Transfered'
        ELSE coalesce(g.ReportStatus, '') NOT IN ('Approved', 'Rejected', 'Transfered') END
ORDER BY g.TrackNumber, t.Name;

-- when @RecordName = 'PMS_PatientRefund'
-- Refunds (registration payments below zero) from @DateFrom to @DateTo, of every user when
-- @Administrator is 1, else of @EntryBy; of track @TrackNo when given.
SELECT m.TrackNumber, m.PaymentOn AS RefundOn, -m.PaymentAmount AS RefundAmount, m.PaymentType, m.TransactionID, m.EntryBy,
    r.PatientID, p.PatientName, coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill
FROM RegistrationPayments m LEFT JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE m.PaymentAmount < 0 AND m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo AND (@Administrator = 1 OR m.EntryBy = @EntryBy)
    AND (coalesce(@TrackNo, '') = '' OR m.TrackNumber = @TrackNo)
ORDER BY m.PaymentOn;
