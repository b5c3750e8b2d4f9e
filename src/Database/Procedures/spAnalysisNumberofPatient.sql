-- params: @DateFrom, @DateTo
-- Patients registered per day from @DateFrom to @DateTo: new patients (their first
-- registration) and returning ones.
SELECT date(r.EntryOn) AS RegistrationDate, count(*) AS NumberOfPatient,
    sum(CASE WHEN NOT EXISTS (SELECT 1 FROM Registration o WHERE o.PatientID = r.PatientID AND o.TrackNumber < r.TrackNumber) THEN 1 ELSE 0 END) AS NewPatient,
    sum(CASE WHEN EXISTS (SELECT 1 FROM Registration o WHERE o.PatientID = r.PatientID AND o.TrackNumber < r.TrackNumber) THEN 1 ELSE 0 END) AS OldPatient
FROM Registration r WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
GROUP BY date(r.EntryOn) ORDER BY RegistrationDate;
