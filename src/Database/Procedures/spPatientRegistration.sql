-- params: @DateFrom, @DateTo, @ReportOption, @UserName
-- Registrations entered from @DateFrom to @DateTo with their patient, referring doctor, care-of,
-- bill, discount, amount paid (sum of RegistrationPayments) and due. Without @ReportOption every
-- registration is listed (Patient Registration, Registration Summary, Doctor / CareOf /
-- Marketing Reference, Registration Discount Report); the options narrow the list:
-- 3 package registrations, 4 B2B registrations, 5/6 dues only, 51/61 dues of general (non-IPD)
-- patients, 7 edited registrations, 10 by union, 111 OPD registrations, 112 OPD summary per user,
-- 113 OPD summary of @UserName.
SELECT * FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t ORDER BY TrackNumber;

-- when @ReportOption = '3'
-- Registrations that include a service of the type or group Package.
SELECT * FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t WHERE TrackNumber IN (SELECT i.TrackNumber FROM RegistrationItems i JOIN ServiceSetup s ON s.ServiceCode = i.Description WHERE i.JobType = 'T' AND (s.ServiceType = 'Package' OR s.ServiceGroup = 'Package')) ORDER BY TrackNumber;

-- when @ReportOption = '4'
SELECT t.*, b.B2BClient FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t JOIN PatientB2BTrackNumber b ON b.TrackNumber = t.TrackNumber ORDER BY t.TrackNumber;

-- when @ReportOption IN ('5', '6')
SELECT * FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t WHERE DueAmount > 0 ORDER BY EntryBy, TrackNumber;

-- when @ReportOption IN ('51', '61')
SELECT * FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t WHERE DueAmount > 0 AND coalesce(AdmissionTrackNumber, '') = '' ORDER BY EntryBy, TrackNumber;

-- when @ReportOption = '7'
-- Registrations whose visit date was changed after entry.
SELECT * FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t WHERE TrackDate <> EntryOn ORDER BY TrackNumber;

-- when @ReportOption = '10'
SELECT * FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t ORDER BY coalesce(PatientUnion, ''), TrackNumber;

-- when @ReportOption = '111'
SELECT * FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t WHERE PatientRegistrationType = 'OPD' ORDER BY TrackNumber;

-- when @ReportOption = '112'
SELECT EntryBy, date(EntryOn) AS RegistrationDate, count(*) AS NumberOfPatient, sum(TotalRegistrationCharge) AS TotalRegistrationCharge,
    sum(DiscountAmount) AS DiscountAmount, sum(NetBill) AS NetBill, sum(TotalPayment) AS TotalPayment, sum(DueAmount) AS DueAmount
FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t WHERE PatientRegistrationType = 'OPD' GROUP BY EntryBy, date(EntryOn) ORDER BY EntryBy, RegistrationDate;

-- when @ReportOption = '113'
SELECT EntryBy, date(EntryOn) AS RegistrationDate, count(*) AS NumberOfPatient, sum(TotalRegistrationCharge) AS TotalRegistrationCharge,
    sum(DiscountAmount) AS DiscountAmount, sum(NetBill) AS NetBill, sum(TotalPayment) AS TotalPayment, sum(DueAmount) AS DueAmount
FROM (SELECT r.TrackNumber, r.PatientID, r.EntryOn, r.TrackDate, r.EntryBy, r.Ward, r.Bed, r.Cabin, r.RoomNo,
        r.PatientTrackAge, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge1, r.PatientRegistrationType,
        r.AdmissionTrackNumber, r.ReferredBy, d.Doctor_Name AS ReferredByName, d.Marketing AS MarketingBy,
        r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName,
        p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientUnion,
        p.PatientPoliceStation, p.HealthCardType,
        coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
        coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
        (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
    FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) t WHERE PatientRegistrationType = 'OPD' AND EntryBy = @UserName GROUP BY EntryBy, date(EntryOn) ORDER BY RegistrationDate;
