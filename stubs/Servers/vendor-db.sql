-- Stands in for the vendor's remote MySQL databases (administration: centres, SMS register, parent portal and online
-- enrolments; centre_db: a centre's families): the tables and columns the program's SQL uses, on the local MariaDB.
-- The program's connection strings name their hosts (mapped to 127.0.0.1 by scripts/servers.sh) and their logins.
CREATE DATABASE IF NOT EXISTS administration;
CREATE DATABASE IF NOT EXISTS centre_db;

CREATE TABLE IF NOT EXISTS administration.CentreDetails (
  ID INT AUTO_INCREMENT PRIMARY KEY, CentreGuid VARCHAR(64), CentreName VARCHAR(255), GroupsGuid VARCHAR(64),
  SMSMonth1 INT NOT NULL DEFAULT 0, SMSMonth2 INT NOT NULL DEFAULT 0, SMSMonth3 INT NOT NULL DEFAULT 0,
  CentreWebLoginID VARCHAR(100), KMVersion VARCHAR(50), PaymentGateway VARCHAR(50), EmailAddress VARCHAR(255), Phone VARCHAR(50),
  Street VARCHAR(255), State VARCHAR(50), Suburb VARCHAR(100), Postcode VARCHAR(20), TypeOfCentre VARCHAR(50), ABN VARCHAR(50),
  LastLogin DATETIME, Website VARCHAR(255), DatabaseName VARCHAR(100), YearWeek VARCHAR(10), ServiceID VARCHAR(50),
  KioskUsername VARCHAR(100), KioskPassword VARCHAR(100), KioskPinNumber VARCHAR(20), KioskExpiryDate DATETIME,
  SupportExpiryDate DATETIME, OtherDetails TEXT, ConnectionString TEXT, KEY (CentreGuid));

CREATE TABLE IF NOT EXISTS administration.SMSRegister (
  ID INT AUTO_INCREMENT PRIMARY KEY, CentreGuid VARCHAR(64), CentreName VARCHAR(255), YearWeek VARCHAR(10),
  SMSSent INT NOT NULL DEFAULT 0, KEY (CentreGuid, YearWeek));

CREATE TABLE IF NOT EXISTS administration.Enrolment_CentrePortal (
  ID INT AUTO_INCREMENT PRIMARY KEY, CentreGuid VARCHAR(64), CentreName VARCHAR(255), Street VARCHAR(255), Suburb VARCHAR(100),
  State VARCHAR(50), Postcode VARCHAR(20), Phone VARCHAR(50), EmailAddress VARCHAR(255), ABN VARCHAR(50), Website VARCHAR(255),
  UserName VARCHAR(255), UserPassword VARCHAR(100), KMUser TINYINT(1) NOT NULL DEFAULT 0,
  OptionBookingsASC TINYINT(1) NOT NULL DEFAULT 0, OptionBookingsBSC TINYINT(1) NOT NULL DEFAULT 0,
  OptionBookingsVAC TINYINT(1) NOT NULL DEFAULT 0, OptionBookingsLDC TINYINT(1) NOT NULL DEFAULT 0, KEY (CentreGuid));

CREATE TABLE IF NOT EXISTS administration.Enrolment_Details (
  Enrolment_DetailsGuid VARCHAR(64) NOT NULL DEFAULT (UUID()) PRIMARY KEY, CentreGuid VARCHAR(64), EnrolmentStatus VARCHAR(50),
  FamilyGuid VARCHAR(64), ChildrenGuid VARCHAR(64), ModifiedOn DATETIME, ModifiedBy VARCHAR(100),
  GuardiansFirstName VARCHAR(100), GuardiansSurname VARCHAR(100), GuardiansDOB VARCHAR(20), GuardiansCRN VARCHAR(20),
  GuardiansEMailAddress VARCHAR(255), GuardiansHomePhone VARCHAR(50), GuardiansMobilePhone VARCHAR(50), GuardiansStreet VARCHAR(255),
  GuardiansSuburb VARCHAR(100), GuardiansState VARCHAR(50), GuardiansPostcode VARCHAR(20), GuardiansEmployerName VARCHAR(255),
  GuardiansEmployerPhone VARCHAR(50), PartnersFirstname VARCHAR(100), PartnersSurname VARCHAR(100), PartnersEmailAddress VARCHAR(255),
  PartnersHomePhone VARCHAR(50), PartnersMobilePhone VARCHAR(50), PartnersStreet VARCHAR(255), PartnersSuburb VARCHAR(100),
  PartnersState VARCHAR(50), PartnersPostcode VARCHAR(20), PartnersEmployerName VARCHAR(255), PartnersEmployerPhone VARCHAR(50),
  Child1Firstname VARCHAR(100), Child1Surname VARCHAR(100), Child1DOB VARCHAR(20), Child1Gender VARCHAR(20), Child1CRN VARCHAR(20),
  Child1AllergiesComment TEXT, Child1MedicationComment TEXT, Child1WithCourtOrder VARCHAR(10), Child1ConsentPhotoForReporting VARCHAR(10),
  Child1ConsentPhotoForSocialMedia VARCHAR(10), Child1DoctorsName VARCHAR(255), Child1DoctorsPhone VARCHAR(50),
  Child1LDCMon CHAR(1) NOT NULL DEFAULT '0', Child1LDCTue CHAR(1) NOT NULL DEFAULT '0', Child1LDCWed CHAR(1) NOT NULL DEFAULT '0',
  Child1LDCThu CHAR(1) NOT NULL DEFAULT '0', Child1LDCFri CHAR(1) NOT NULL DEFAULT '0',
  Child1ASCMon CHAR(1) NOT NULL DEFAULT '0', Child1ASCTue CHAR(1) NOT NULL DEFAULT '0', Child1ASCWed CHAR(1) NOT NULL DEFAULT '0',
  Child1ASCThu CHAR(1) NOT NULL DEFAULT '0', Child1ASCFri CHAR(1) NOT NULL DEFAULT '0',
  Child1BSCMon CHAR(1) NOT NULL DEFAULT '0', Child1BSCTue CHAR(1) NOT NULL DEFAULT '0', Child1BSCWed CHAR(1) NOT NULL DEFAULT '0',
  Child1BSCThu CHAR(1) NOT NULL DEFAULT '0', Child1BSCFri CHAR(1) NOT NULL DEFAULT '0',
  Child1VACMon CHAR(1) NOT NULL DEFAULT '0', Child1VACTue CHAR(1) NOT NULL DEFAULT '0', Child1VACWed CHAR(1) NOT NULL DEFAULT '0',
  Child1VACThu CHAR(1) NOT NULL DEFAULT '0', Child1VACFri CHAR(1) NOT NULL DEFAULT '0',
  Contact1Firstname VARCHAR(100), Contact1Surname VARCHAR(100), Contact1Phone1 VARCHAR(50), Contact1Phone2 VARCHAR(50),
  Contact2Firstname VARCHAR(100), Contact2Surname VARCHAR(100), Contact2Phone1 VARCHAR(50), Contact2Phone2 VARCHAR(50),
  Contact3Firstname VARCHAR(100), Contact3Surname VARCHAR(100), Contact3Phone1 VARCHAR(50), Contact3Phone2 VARCHAR(50),
  Text1 TEXT, Text2 TEXT, KEY (CentreGuid));

CREATE TABLE IF NOT EXISTS administration.UserDetails (
  ID INT AUTO_INCREMENT PRIMARY KEY, Username VARCHAR(255), UserPassword VARCHAR(100), FamilyGuid VARCHAR(64),
  GuardiansFirstName VARCHAR(100), GuardiansSurname VARCHAR(100), ModifiedOn DATETIME, ModifiedBy VARCHAR(100), KEY (Username), KEY (FamilyGuid));

CREATE TABLE IF NOT EXISTS administration.UserDetailsCentres (
  ID INT AUTO_INCREMENT PRIMARY KEY, CentreGuid VARCHAR(64), CentreName VARCHAR(255), FamilyGuid VARCHAR(64), Username VARCHAR(255),
  GuardiansFirstName VARCHAR(100), GuardiansSurname VARCHAR(100), ModifiedOn DATETIME, ModifiedBy VARCHAR(100), KEY (FamilyGuid, CentreGuid));

CREATE TABLE IF NOT EXISTS administration.ParentPortal_NewsFeed (
  ParentPortal_NewsFeedGuid VARCHAR(64) NOT NULL DEFAULT (UUID()) PRIMARY KEY, ModifiedOn DATETIME, ModifiedBy VARCHAR(100),
  CentreGuid VARCHAR(64), FamilyGuid VARCHAR(64), Username VARCHAR(255), Message TEXT, KEY (FamilyGuid));

CREATE TABLE IF NOT EXISTS centre_db.families (
  ID INT AUTO_INCREMENT PRIMARY KEY, FamilyGuid VARCHAR(64), GuardiansFirstName VARCHAR(100), GuardiansSurname VARCHAR(100), EMail VARCHAR(255));

-- The logins the program's connection strings name.
CREATE USER IF NOT EXISTS '<user>'@'localhost' IDENTIFIED BY '<password>';
CREATE USER IF NOT EXISTS '<user>'@'127.0.0.1' IDENTIFIED BY '<password>';
CREATE USER IF NOT EXISTS '<db-user>'@'localhost' IDENTIFIED BY '<db-password>';
CREATE USER IF NOT EXISTS '<db-user>'@'127.0.0.1' IDENTIFIED BY '<db-password>';
CREATE USER IF NOT EXISTS '<DB_USER>'@'localhost' IDENTIFIED BY '<DB_PASSWORD>';
CREATE USER IF NOT EXISTS '<DB_USER>'@'127.0.0.1' IDENTIFIED BY '<DB_PASSWORD>';
CREATE USER IF NOT EXISTS 'kmadmin'@'localhost' IDENTIFIED BY '<DB_PASSWORD>';
CREATE USER IF NOT EXISTS 'kmadmin'@'127.0.0.1' IDENTIFIED BY '<DB_PASSWORD>';
GRANT ALL PRIVILEGES ON administration.* TO '<user>'@'localhost', '<user>'@'127.0.0.1', '<db-user>'@'localhost', '<db-user>'@'127.0.0.1',
  '<DB_USER>'@'localhost', '<DB_USER>'@'127.0.0.1', 'kmadmin'@'localhost', 'kmadmin'@'127.0.0.1';
GRANT ALL PRIVILEGES ON centre_db.* TO '<db-user>'@'localhost', '<db-user>'@'127.0.0.1';
FLUSH PRIVILEGES;
