-- params: @PatientId, @EntryBy, @TotalRegistrationCharge, @PaymentAmount, @ReferredBy, @DiscountAmount, @CareOf, @HealthCardValid, @DiscountFor, @ItemSql, @ServiceTypeBillSql, @RFDiscountBoth, @PatientTrackAge, @ServiceSetupCode, @PackageCharge, @MarketingBy, @PatientName, @PatientAddress, @HealthCard, @District, @Mobile, @Sex, @BirthDate, @PoliceStation, @Father, @Spouse, @Email, @AdmissionTrackNumber, @NID, @ReportDeliveryDateTime, @Ward, @Bed, @Cabin, @PatientBloodGroup, @PatientUnion, @Department, @PatientType, @PatientCategory, @PaymentType, @PaymentDetails, @TransactionID, @RegistrationType, @RoomNo
-- A visit registered at the front desk (PMS_AppointmentSinglePage). Without @PatientId the
-- patient is new and is created under the next ID. The visit gets the next track number: the
-- two-digit year and a six-digit serial (e.g. 26000001; patient IDs are made the same way).
-- @ItemSql and @ServiceTypeBillSql are the INSERT statements of its items and service-type bills,
-- with '@TrackNumber' and '@EntryOn' standing for the values. The amount received is recorded
-- as a payment. Returns the track number.
DECLARE @EntryOn DATETIME = GETDATE();
DECLARE @NewPatient INT = CASE WHEN coalesce(@PatientId, '') = '' THEN 1 ELSE 0 END;
SET @PatientId = CASE WHEN @NewPatient = 1 THEN (SELECT substr(@EntryOn, 3, 2) || substr('000000' || (coalesce(max(CAST(substr(PatientId, 3) AS INTEGER)), 0) + 1), -6) FROM Patient WHERE PatientId LIKE substr(@EntryOn, 3, 2) || '%') ELSE @PatientId END;
INSERT INTO Patient (PatientId, PatientName, PatientAddressLine1, PatientAddressLine2, PatientCity, PatientSex, PatientPhone2, EntryOn, PatientCareOf, HealthCardType, PatientFather, PatientSpouse, PatientPoliceStation, NID, PatientBirthDate, PatientEmailAddress, PatientBloodGroup, PatientUnion)
SELECT @PatientId, @PatientName, @PatientAddress, @HealthCard, @District, @Sex, @Mobile, @EntryOn, @CareOf, '', @Father, @Spouse, @PoliceStation, @NID, @BirthDate, @Email, @PatientBloodGroup, coalesce(@PatientUnion, '') WHERE @NewPatient = 1;
DECLARE @TrackNumber VARCHAR(8) = (SELECT substr(@EntryOn, 3, 2) || substr('000000' || (coalesce(max(CAST(substr(TrackNumber, 3) AS INTEGER)), 0) + 1), -6) FROM Registration WHERE TrackNumber LIKE substr(@EntryOn, 3, 2) || '%');
INSERT INTO Registration (TrackNumber, PatientID, EntryOn, TrackDate, Ward, Bed, Cabin, EntryBy, TotalRegistrationCharge, DiscountAmount, RoomNo, PatientTrackAge, TemporarySuspended, ReferredBy, TotalPayment, CareOf, AdmissionTrackNumber, PatientRegistrationType, PatientType, PatientCategory)
VALUES (@TrackNumber, @PatientId, @EntryOn, @EntryOn, @Ward, @Bed, @Cabin, @EntryBy, @TotalRegistrationCharge, @DiscountAmount, @RoomNo, @PatientTrackAge, 0, @ReferredBy, @PaymentAmount, @CareOf, @AdmissionTrackNumber, @RegistrationType, @PatientType, @PatientCategory);
EXEC (replace(@ItemSql, '@TrackNumber', @TrackNumber));
EXEC (replace(replace(@ServiceTypeBillSql, '@TrackNumber', @TrackNumber), '@EntryOn', @EntryOn));
INSERT INTO RegistrationPayments (TrackNumber, PaymentOn, PaymentAmount, PaymentType, TransactionID, EntryBy)
SELECT @TrackNumber, @EntryOn, @PaymentAmount, @PaymentType, @TransactionID, @EntryBy WHERE @PaymentAmount > 0;
SELECT @TrackNumber AS TrackNumber;
