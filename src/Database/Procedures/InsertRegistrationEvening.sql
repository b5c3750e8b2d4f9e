-- params: @PatientId, @EntryBy, @TotalRegistrationCharge, @PaymentAmount, @ReferredBy, @DiscountAmount, @CareOf, @HealthCardValid, @DiscountFor, @PatientTrackAge, @ServiceSetupCode, @PackageCharge, @MarketingBy, @PatientName, @PatientAddress, @HealthCard, @District, @Mobile, @Sex, @BirthDate, @PoliceStation, @Father, @Spouse, @Email, @NID, @ReportDeliveryDateTime, @Ward, @Bed, @Cabin, @PatientBloodGroup, @PatientUnion, @Department, @PatientType, @PatientCategory, @PaymentType, @PaymentDetails, @TransactionID, @RoomNo, @AdmissionTrackNumber
-- An evening-shift registration (PMS_AppointmentEvening), kept apart from the day's in
-- RegistrationEvening. Without @PatientId the patient is new and gets the next patient ID, as
-- InsertRegistration gives it. The track number is 'E', the two-digit year and a six-digit serial
-- of the evening (e.g. E26000001), nine characters as the form expects. The amount received is
-- recorded in RegistrationPaymentsEvening. Returns the track number; the form writes the items.
DECLARE @EntryOn DATETIME = GETDATE();
DECLARE @NewPatient INT = CASE WHEN coalesce(@PatientId, '') = '' THEN 1 ELSE 0 END;
SET @PatientId = CASE WHEN @NewPatient = 1 THEN (SELECT substr(@EntryOn, 3, 2) || substr('000000' || (coalesce(max(CAST(substr(PatientId, 3) AS INTEGER)), 0) + 1), -6) FROM Patient WHERE PatientId LIKE substr(@EntryOn, 3, 2) || '%') ELSE @PatientId END;
INSERT INTO Patient (PatientId, PatientName, PatientAddressLine1, PatientAddressLine2, PatientCity, PatientSex, PatientPhone2, EntryOn, PatientCareOf, HealthCardType, PatientFather, PatientSpouse, PatientPoliceStation, NID, PatientBirthDate, PatientEmailAddress, PatientBloodGroup, PatientUnion)
SELECT @PatientId, @PatientName, @PatientAddress, @HealthCard, @District, @Sex, @Mobile, @EntryOn, @CareOf, '', @Father, @Spouse, @PoliceStation, @NID, @BirthDate, @Email, @PatientBloodGroup, coalesce(@PatientUnion, '') WHERE @NewPatient = 1;
DECLARE @TrackNumber VARCHAR(9) = (SELECT 'E' || substr(@EntryOn, 3, 2) || substr('000000' || (coalesce(max(CAST(substr(TrackNumber, 4) AS INTEGER)), 0) + 1), -6) FROM RegistrationEvening WHERE TrackNumber LIKE 'E' || substr(@EntryOn, 3, 2) || '%');
INSERT INTO RegistrationEvening (TrackNumber, PatientID, EntryOn, TrackDate, Ward, Bed, Cabin, EntryBy, TotalRegistrationCharge, DiscountAmount, RoomNo, PatientTrackAge, TemporarySuspended, ReferredBy, TotalPayment, CareOf, AdmissionTrackNumber)
VALUES (@TrackNumber, @PatientId, @EntryOn, @EntryOn, @Ward, @Bed, @Cabin, @EntryBy, @TotalRegistrationCharge, @DiscountAmount, @RoomNo, @PatientTrackAge, 0, @ReferredBy, @PaymentAmount, @CareOf, @AdmissionTrackNumber);
INSERT INTO RegistrationPaymentsEvening (TrackNumber, Paymenton, PaymentAmount, PaymentType, TransactionID, EntryBy)
SELECT @TrackNumber, @EntryOn, @PaymentAmount, @PaymentType, @TransactionID, @EntryBy WHERE @PaymentAmount > 0;
SELECT @TrackNumber AS TrackNumber;
