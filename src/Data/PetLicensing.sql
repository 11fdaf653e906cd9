-- The template database (Data\PetLicensing.mdb beside the program): every table and column the
-- program reads or writes, and the starting rows it expects to find.
CREATE TABLE Owners (
  OwnerID INTEGER PRIMARY KEY,
  LastName TEXT, FirstName TEXT, Address TEXT, CityStateZipID INTEGER, Phone TEXT,
  EditMode TEXT DEFAULT 'N');
CREATE TABLE Animals (
  AnimalID INTEGER PRIMARY KEY,
  OwnerID INTEGER, AnimalType TEXT, Name TEXT, Color TEXT, Breed TEXT, MicroChipNumber TEXT,
  SexID INTEGER, TagNum INTEGER DEFAULT 0, LicenseDate DATETIME, LicenseExp DATETIME, CheckNum TEXT,
  LicenseFee CURRENCY DEFAULT 0, LateFee CURRENCY DEFAULT 0, TotalPaid CURRENCY DEFAULT 0, VetID INTEGER,
  RabiesVaccination DATETIME, RabiesVaccinationExp DATETIME, VaccineManufacturer TEXT, VaccineSerialNum TEXT,
  Comment TEXT, MarkedForDeletion TEXT DEFAULT 'N', EditMode TEXT DEFAULT 'N');
-- Deleting an owner deletes the owner's pets, as frmOwner tells the user.
CREATE TRIGGER OwnersDeletePets AFTER DELETE ON Owners BEGIN DELETE FROM Animals WHERE OwnerID = old.OwnerID; END;
CREATE TABLE ZipCodes (CityStateZipID INTEGER PRIMARY KEY, City TEXT, State TEXT, Zip TEXT);
CREATE TABLE Veterinarians (VetID INTEGER PRIMARY KEY, VetName TEXT);
CREATE TABLE SexTypesFeesAllocations (
  SexID INTEGER PRIMARY KEY, SexType TEXT, AnimalType TEXT, Fee CURRENCY DEFAULT 0,
  Split1 CURRENCY DEFAULT 0, Split1Desc TEXT, Split2 CURRENCY DEFAULT 0, Split2Desc TEXT,
  Split3 CURRENCY DEFAULT 0, Split3Desc TEXT, Split4 CURRENCY DEFAULT 0, Split4Desc TEXT);
CREATE TABLE Municipality (
  MunicipalityID INTEGER PRIMARY KEY,
  Municipality TEXT, TreasurersName TEXT, Address TEXT, City TEXT, State TEXT, Zip TEXT, County TEXT,
  EditMode TEXT DEFAULT 'N');
CREATE TABLE Printer (
  PrinterID INTEGER PRIMARY KEY, NumberOfLicensesToPrint INTEGER DEFAULT 1, PrintHeadingOnLicenses TEXT,
  CommentForEachReceipt TEXT, PreviewReports TEXT, PreviewReceipt TEXT);
CREATE TABLE TagNumbers (
  TagNumbersID INTEGER PRIMARY KEY, StartingDogTagNumber INTEGER DEFAULT 1, StartingCatTagNumber INTEGER DEFAULT 1,
  EachPetHasOwnTag TEXT, UseAutoLateFee TEXT, FromMonth TEXT, FromDay TEXT, ToMonth TEXT, ToDay TEXT,
  LateFee CURRENCY DEFAULT 0, Locked TEXT DEFAULT 'N');
CREATE TABLE NoDuplicateNamesForAddressLabels (
  LabelID INTEGER PRIMARY KEY, FirstName TEXT, LastName TEXT, Address TEXT, CityStateZip TEXT, LicenseExp DATETIME);

INSERT INTO Municipality (Municipality, TreasurersName, Address, City, State, Zip, County) VALUES ('', '', '', '', '', '', '');
INSERT INTO Printer (NumberOfLicensesToPrint, PrintHeadingOnLicenses, CommentForEachReceipt, PreviewReports, PreviewReceipt) VALUES (1, 'Y', '', 'Y', 'Y');
INSERT INTO TagNumbers (StartingDogTagNumber, StartingCatTagNumber, EachPetHasOwnTag, UseAutoLateFee, FromMonth, FromDay, ToMonth, ToDay, LateFee) VALUES (1, 1, 'Y', 'N', '', '', '', '', 0);
INSERT INTO Veterinarians (VetName) VALUES ('N/A');
