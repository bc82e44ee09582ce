-- Data version 10 database: the tables the program reads and writes, and the rows it addresses by id.
-- frmCreateDatabase.wp_RunScripts_10 sends each statement (ended by ";" at a line end) on its own.
CREATE TABLE DataVersion (davID int NOT NULL PRIMARY KEY, davDate datetime, davDescription varchar(255));
CREATE TABLE SystemSettingsParent (sspID numeric(18,0) IDENTITY(1,1) PRIMARY KEY, sspName varchar(255));
CREATE TABLE SystemSettingsChild (sscID numeric(18,0) IDENTITY(1,1) PRIMARY KEY, sspID numeric(18,0),
 sscText1 varchar(1000), sscText2 varchar(1000), sscText3 varchar(1000), sscText4 varchar(1000), sscText5 varchar(1000),
 sscText6 varchar(1000), sscText7 varchar(1000), sscText8 varchar(1000), sscText9 varchar(1000), sscText10 varchar(1000),
 sscNumber1 numeric(18,2), sscNumber2 numeric(18,2), sscNumber3 numeric(18,2), sscNumber4 numeric(18,2), sscNumber5 numeric(18,2),
 sscNumber6 numeric(18,2), sscNumber7 numeric(18,2), sscNumber8 numeric(18,2), sscNumber9 numeric(18,2), sscNumber10 numeric(18,2),
 sscDate1 datetime, sscDate2 datetime, sscDate3 datetime, sscDate4 datetime, sscDate5 datetime,
 sscDate6 datetime, sscDate7 datetime, sscDate8 datetime, sscDate9 datetime, sscDate10 datetime,
 sscYesNo1 bit, sscYesNo2 bit, sscYesNo3 bit, sscYesNo4 bit, sscYesNo5 bit, sscYesNo6 bit, sscYesNo7 bit, sscYesNo8 bit, sscYesNo9 bit, sscYesNo10 bit);
CREATE TABLE UserSettings (usetID numeric(18,0) IDENTITY(1,1) PRIMARY KEY, ssetID numeric(18,0), usetName varchar(255), usetText varchar(255), usetNumber numeric(18,0), usetDate datetime, usetYesNo bit, empID numeric(18,0));
CREATE TABLE LicensedTo (licID int IDENTITY(1,1) PRIMARY KEY, licName varchar(255), licContactPerson varchar(255), licAddress varchar(255), licTelephone varchar(255), licEmail varchar(255), licWebsite varchar(255), licMobile varchar(255), licRegistrationDate datetime, licNotes varchar(255),
 licCode varchar(255), licCountry varchar(255), licTelephoneNo varchar(255), licMaxUser int, licExpiryDate datetime);
CREATE TABLE Registration (regID int IDENTITY(1,1) PRIMARY KEY, regDate datetime, regTypeID int, regtext varchar(255));
CREATE TABLE Modules (modID int IDENTITY(1,1) PRIMARY KEY, modName varchar(255), modIsActive bit DEFAULT 0, modparentID int DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE Profile (profID int IDENTITY(1,1) PRIMARY KEY, profName varchar(255), proIsActive bit DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE ProfileRights (prID int IDENTITY(1,1) PRIMARY KEY, profID int DEFAULT 0, modID int DEFAULT 0, prCanAdd bit DEFAULT 0, prCanEdit bit DEFAULT 0, prCanDelete bit DEFAULT 0, prCanView bit DEFAULT 0, prCanPrint bit DEFAULT 0, prCanCancel bit DEFAULT 0, prCanExport bit DEFAULT 0,
 prCanSpecialrights1 bit DEFAULT 0, prCanSpecialrights2 bit DEFAULT 0, prCanSpecialrights3 bit DEFAULT 0, prCanSpecialrights4 bit DEFAULT 0, prCanSpecialrights5 bit DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE sysParent (syspID int IDENTITY(1,1) PRIMARY KEY, syspName varchar(255));
CREATE TABLE sysChild (syscID int IDENTITY(1,1) PRIMARY KEY, syspID int DEFAULT 0, syscName varchar(255), syscIsActive bit DEFAULT 0);
CREATE TABLE usrParent (usrpID int IDENTITY(1,1) PRIMARY KEY, usrpName varchar(255), AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE usrChild (usrcID int IDENTITY(1,1) PRIMARY KEY, usrpID int DEFAULT 0, usrcName varchar(255), usrcIsActive bit DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE LastNo (lnoID int IDENTITY(1,1) PRIMARY KEY, lnoType_lstID int DEFAULT 0, lnoLastNumber int DEFAULT 0, lnoDescription varchar(100));
CREATE TABLE Employee (empID int IDENTITY(1,1) PRIMARY KEY, empName varchar(255), empAddress varchar(255), empTelNo varchar(255), empMobileNo varchar(255), empEmail varchar(255), empJoinDate datetime, empLeaveDate datetime,
 empReason_usrcID int DEFAULT 0, empDesignation_usrcID int DEFAULT 0, empRemarks varchar(1000), empLoginID varchar(50), empPassword varchar(50), profID int DEFAULT 0, empIsActive bit DEFAULT 0, usrSessionID varchar(20),
 empMonthlyTarget numeric(18,2) DEFAULT 0, empSMSLead bit DEFAULT 0, empEmailLead bit DEFAULT 0, empShowCustomer_syscID int DEFAULT 0, empLastLoginDate datetime, empCoordinator_empID int DEFAULT 0, empAssignLeads bit DEFAULT 0,
 empShowNoTeam bit DEFAULT 0, empDefaultTeam_tid int DEFAULT 0);
CREATE TABLE Team (tID int IDENTITY(1,1) PRIMARY KEY, tName varchar(255), empID int DEFAULT 0, tCreatedDate datetime, tRemarks varchar(1000), tIsActive bit DEFAULT 0, tType_usrcID int DEFAULT 0, tShowAllProduct bit DEFAULT 0, tShowAllBrand bit DEFAULT 0,
 tReportName varchar(255), tReportAddress varchar(255), tReportContact varchar(255), tReportTaxNo varchar(255), AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE TeamEmployee (teID int IDENTITY(1,1) PRIMARY KEY, tID int DEFAULT 0, empID int DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE TeamProducts (tpID int IDENTITY(1,1) PRIMARY KEY, tID int DEFAULT 0, prodID int DEFAULT 0);
CREATE TABLE TeamBrands (tbID int IDENTITY(1,1) PRIMARY KEY, tID int DEFAULT 0, bndID int DEFAULT 0);
CREATE TABLE AdhocTeam (attID int IDENTITY(1,1) PRIMARY KEY, attReportingTo_EmpID int DEFAULT 0, tID int DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE AdhocEmployee (ateID int IDENTITY(1,1) PRIMARY KEY, ateReportingTo_EmpID int DEFAULT 0, empID int DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE Brand (bndID int IDENTITY(1,1) PRIMARY KEY, bndName varchar(100), bndContactPerson varchar(100), bndAddress varchar(255), bndTelephone varchar(255), bndMobileNo varchar(255), bndEmail varchar(255), bndWebsite varchar(50), bndFaxNo varchar(25), bndNotes varchar(1000), bndIsActive bit DEFAULT 0);
CREATE TABLE Product (prodID int IDENTITY(1,1) PRIMARY KEY, prodCode varchar(255), prodName varchar(255), prodDescription varchar(255), prodPrice numeric(18,2) DEFAULT 0, prodIsActive bit DEFAULT 0, prodHSNCode varchar(100), prodType_usrcID int DEFAULT 0,
 prodNotes varchar(1000), prodUnit varchar(25), AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDte datetime);
CREATE TABLE Tax (taxID numeric(18,0) IDENTITY(1,1) PRIMARY KEY, taxName varchar(25), taxPercentage numeric(18,2) DEFAULT 0, taxAmount numeric(18,2) DEFAULT 0, taxAddDeduct bit, taxIsActive bit, AuditUserID varchar(10), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE Terms (tcID int IDENTITY(1,1) PRIMARY KEY, tcName varchar(100), tcIsActive bit DEFAULT 0);
CREATE TABLE TermsDetails (tdID int IDENTITY(1,1) PRIMARY KEY, tcID int DEFAULT 0, tdTerm varchar(255));
CREATE TABLE Customer (cusID int IDENTITY(1,1) PRIMARY KEY, cusName varchar(255), cusAddress varchar(255), cusContactPerson varchar(255), cusTelNo varchar(255), cusMobileNo varchar(255), cusEmail varchar(255), cusFaxNo varchar(255), cusWebsite varchar(255),
 cusType_usrcID int DEFAULT 0, cusRegion_usrcID int DEFAULT 0, cusRemarks varchar(1000), cusIsActive bit DEFAULT 0, cusTax varchar(100), tID int DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE CustomerContact (cConID int IDENTITY(1,1) PRIMARY KEY, cusID int DEFAULT 0, cConName varchar(50), cConDesignation varchar(50), cConMobile varchar(50), cConTelephone varchar(50), cConEmailID varchar(50), cConAddress varchar(255));
CREATE TABLE Enquiry (enqID int IDENTITY(1,1) PRIMARY KEY, enqDate datetime, enqTime datetime, enqName varchar(255), enqContactPerson varchar(255), enqAddress varchar(255), enqTelephone varchar(255), enqMoblie varchar(255), enqEmail varchar(255), enqWebsite varchar(255),
 enqAttendedBy varchar(255), enqRefferredBy varchar(255), enqRemarks varchar(1000), enqAmount numeric(18,2) DEFAULT 0, enqBookedAmount numeric(18,2) DEFAULT 0, enqAmountPaid numeric(18,2) DEFAULT 0, enqIncentive numeric(18,2) DEFAULT 0,
 enqBankName varchar(255), enqChequeNo varchar(255), enqPaymentDate datetime, enqPaymentRemark varchar(1000), enqPaymentType_usrcID int DEFAULT 0, enqCustType_usrcID int DEFAULT 0, enqType_usrcID int DEFAULT 0, enqSource_usrcID int DEFAULT 0,
 enqPriority_usrcID int DEFAULT 0, enqRegion_usrcID int DEFAULT 0, enqReason_usrcID int DEFAULT 0, enqStage_usrcID int DEFAULT 0, enqStatus_syscID int DEFAULT 0, enqStatusDate datetime, enqStatusRemarks varchar(1000), enqClosureDate datetime,
 enqNextFupDate datetime, enqNextFupTime datetime, enqNextFupRemarks varchar(1000), enqIsReminderNeeded bit DEFAULT 0, enqRemindOn datetime, enqRemindBefore_syscID int DEFAULT 0, cusID int DEFAULT 0, empID int DEFAULT 0, tID int DEFAULT 0,
 AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE LeadContact (lConID int IDENTITY(1,1) PRIMARY KEY, enqID int DEFAULT 0, lConName varchar(50), lConDesignation varchar(50), lConMobile varchar(50), lConTelephone varchar(50), lConEmailID varchar(50), lConAddress varchar(255));
CREATE TABLE Followup (fupID int IDENTITY(1,1) PRIMARY KEY, enqID int DEFAULT 0, empID int DEFAULT 0, fupDate datetime, fupTime datetime, fupType_usrcID int DEFAULT 0, fupRemarks varchar(1000), fupNextDate datetime, fupNextTime datetime, fupNextRemarks varchar(1000),
 AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE EnquiryAttachment (eaID int IDENTITY(1,1) PRIMARY KEY, enqID int DEFAULT 0, eaDate datetime, eaFileName varchar(255), eaType_usrcID int DEFAULT 0, eaRemarks varchar(1000), eaFileSize decimal(18,2) DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE EnquiryFTP (efID numeric(18,0) IDENTITY(1,1) PRIMARY KEY, enqID numeric(18,0), efFileName varchar(255), efDate datetime, efType_usrcID numeric(18,0), efRemarks varchar(1000), efFilesize decimal(18,2), AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE EnquiryLink (elID int IDENTITY(1,1) PRIMARY KEY, enqID int DEFAULT 0, elDate datetime, elFileName varchar(255), elFilePath varchar(255), elType_usrcID int DEFAULT 0, elRemarks varchar(1000));
CREATE TABLE EnquiryProduct (epID int IDENTITY(1,1) PRIMARY KEY, enqID int DEFAULT 0, prodID int DEFAULT 0, epQuantity numeric(18,4) DEFAULT 0, epRate numeric(18,2) DEFAULT 0, epAmount numeric(18,2) DEFAULT 0, bndID int DEFAULT 0, epModel varchar(50), epDescription varchar(255),
 AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE OrderProduct (opID int IDENTITY(1,1) PRIMARY KEY, enqID int DEFAULT 0, prodID int DEFAULT 0, opQuantity numeric(18,4) DEFAULT 0, opRate numeric(18,2) DEFAULT 0, opAmount numeric(18,2) DEFAULT 0, bndID int DEFAULT 0, opModel varchar(50), opDescription varchar(255),
 AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE EnquiryReassignHistory (erhID int IDENTITY(1,1) PRIMARY KEY, enqID int DEFAULT 0, empID_From int DEFAULT 0, empID_To int DEFAULT 0, tID_From int DEFAULT 0, tID_To int DEFAULT 0, erhDate datetime, erhReason varchar(255));
CREATE TABLE QuotationHeader (qhID int IDENTITY(1,1) PRIMARY KEY, qhNo int DEFAULT 0, qhDate datetime, enqID int DEFAULT 0, qhName varchar(100), qhAddress varchar(255), qhGrossAmount numeric(18,2) DEFAULT 0, qhTaxAmount numeric(18,2) DEFAULT 0, qhNetAmount numeric(18,2) DEFAULT 0,
 qhContactPerson varchar(100), qhTaxNo varchar(100), qhType_usrcID int DEFAULT 0, qhDescription varchar(1000), qhDescriptionThankyou varchar(1000), qhRounding numeric(18,2) DEFAULT 0, cusID int DEFAULT 0, empID int DEFAULT 0, tcID int DEFAULT 0, tID int DEFAULT 0,
 AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE QuotationDetails (qdID numeric(18,0) IDENTITY(1,1) PRIMARY KEY, qhID int DEFAULT 0, prodID int DEFAULT 0, qdQty numeric(18,2) DEFAULT 0, qdRate numeric(18,2) DEFAULT 0, qdAmount numeric(18,4) DEFAULT 0, qdUnit varchar(25), qdDescription varchar(255),
 bndID int DEFAULT 0, qdModel varchar(50), qdDiscountPercentage numeric(18,2) DEFAULT 0, qdDiscountAmount numeric(18,2) DEFAULT 0, AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE QuotationTax (qtaxID int IDENTITY(1,1) PRIMARY KEY, qhID int DEFAULT 0, taxID int DEFAULT 0, qtaxTaxableItem varchar(100), qtaxTaxableAmount numeric(18,2) DEFAULT 0, qtaxPercentage numeric(18,2) DEFAULT 0, qtaxAmount numeric(18,2) DEFAULT 0,
 AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
CREATE TABLE QuotationTerms (qtID int IDENTITY(1,1) PRIMARY KEY, qhID int DEFAULT 0, qtTerms varchar(255), AuditUserID varchar(50), AuditCreatedDate datetime, AuditModifiedDate datetime);
INSERT INTO DataVersion (davID, davDate, davDescription) VALUES (1, '2009-01-01', 'Base'), (2, '2010-04-11', '34 module add and change in table structure'),
 (3, '2010-05-31', 'SMS,Mail,upload myenquiry & update modid=34'), (4, '2010-12-15', 'Tax,Quotation,change in Quto_detail table'), (5, '2011-05-25', '2011 Changes'), (6, '2012-05-24', '2012 Changes'),
 (7, '2015-02-24', '2014 Changes'), (8, '2018-03-22', '2018 Changes'), (9, '2019-05-02', 'Added Report Title in control Panel'), (10, '2020-02-28', 'Version 2020');
SET IDENTITY_INSERT SystemSettingsParent ON;
INSERT INTO SystemSettingsParent (sspID, sspName) VALUES (2, 'Attachment'), (3, 'Attachment(S)'), (4, 'Link'), (5, 'Backup'), (6, 'SMS Customer'), (7, 'SMS Employee'), (8, 'Email Customer'), (9, 'Email Employee'),
 (10, 'Financial year'), (11, 'Report Title'), (12, 'Show Wizard'), (13, 'Quotation Notes');
SET IDENTITY_INSERT SystemSettingsParent OFF;
SET IDENTITY_INSERT SystemSettingsChild ON;
INSERT INTO SystemSettingsChild (sscID, sspID) VALUES (2, 2), (3, 3), (4, 4), (5, 5), (6, 6), (7, 7), (8, 8), (9, 9), (10, 10), (13, 13);
INSERT INTO SystemSettingsChild (sscID, sspID, sscText1, sscText2, sscText3, sscText4) VALUES (11, 11, 'Company Name', 'Address', 'Telephone & Email', 'Tax Number');
INSERT INTO SystemSettingsChild (sscID, sspID, sscYesNo1) VALUES (12, 12, 1);
SET IDENTITY_INSERT SystemSettingsChild OFF;
SET IDENTITY_INSERT Modules ON;
INSERT INTO Modules (modID, modName, modIsActive) VALUES (1, 'Master - Parameter', 1), (2, 'Master - Employee', 1), (3, 'Master - Team', 1), (4, 'Master - Product', 1), (5, 'Master - Customer', 1), (6, 'Master - Tax', 1),
 (7, 'Organization - Leads', 1), (9, 'Organization - Assign', 1), (10, 'Organization - Followup', 1), (11, 'Organization - Closure', 1), (12, 'Organization - Utility - Re Assign', 1), (13, 'Organization - Utility - Re Open', 1),
 (15, 'My - Quotation', 1), (17, 'Team - Leads', 1), (18, 'Organization - Upload - Product', 1), (19, 'Organization - Upload - Customer', 1), (20, 'Organization - Upload - Leads', 1), (21, 'Admin - Data - Backup', 1),
 (22, 'Admin - Data - Restore', 1), (24, 'Admin - Profile', 1), (25, 'Organization - Reports - Smart Report', 1), (26, 'My - Reports - Smart Report', 1), (27, 'My - Leads', 1), (28, 'Team - Adhoc Team', 1),
 (29, 'My - Change Password', 1), (30, 'Admin - Settings - License', 1), (31, 'Admin - Attachment - Backup', 1), (32, 'Admin - Attachment - Restore', 1), (33, 'Organization - Upload - Parameter', 1),
 (34, 'Organization - Reports - History', 1), (35, 'Organization - Utility - SMS', 1), (36, 'Organization - Utility - Email', 1), (38, 'My - Followup', 1), (39, 'My - Closure', 1), (40, 'My - Reports - MIS', 1),
 (41, 'My - Reports - History', 1), (42, 'My - Reports - Dashboard', 1), (43, 'My - Utility - SMS', 1), (44, 'My - Utility - Email', 1), (45, 'My - Profile', 1), (46, 'Team - Closure', 1), (47, 'Team - Assign', 1),
 (48, 'Team - Utility - Re Assign', 1), (49, 'Team - Utility - Re Open', 1), (50, 'Team - Reports - Smart Report', 1), (51, 'Team - Reports - MIS', 1), (52, 'Team - Reports - History', 1), (53, 'Adhoc - Reports - History', 1),
 (54, 'Organization - Reports - MIS', 1), (55, 'Admin - Settings - Control Panel', 1), (56, 'Admin - Create Database', 1),
 (57, 'Admin - Upgrade Data Version', 1), (58, 'My - Upload - Leads', 1), (59, 'My - Reports - Monthly Report', 1), (60, 'Team - Reports - Monthly Report', 1),
 (61, 'Organization - Reports - Monthly Report', 1), (62, 'Team - Reports - Dashboard', 1), (63, 'Admin - Force Logout', 1), (64, 'Organization - Quotation', 1), (65, 'Admin - Settings - DB Settings', 1),
 (66, 'Organization - Reports - Dashboard', 1), (67, 'Organization - Utility - Universal Search', 1), (68, 'Master - Brand', 1), (69, 'Master - Terms', 1), (70, 'Organization - Upload - Brand', 1), (71, 'Coordinator - Leads', 1),
 (72, 'Coordinator - Followup', 1), (73, 'Coordinator - Closure', 1), (74, 'Coordinator - Reports - Smart Report', 1), (76, 'Team - Followup', 1), (77, 'Adhoc - Reports - Smart Report', 1), (78, 'Coordinator - Quotation', 1),
 (79, 'Team - Quotation', 1), (80, 'Coordinator - Reports - MIS', 1), (81, 'Team - Upload - Leads', 1), (82, 'Adhoc - Reports - MIS', 1), (83, 'My - Utility - Re Assign', 1), (84, 'My - Utility - Re Open', 1);
SET IDENTITY_INSERT Modules OFF;
SET IDENTITY_INSERT Profile ON;
INSERT INTO Profile (profID, profName, proIsActive) VALUES (1, 'Administrator', 1), (13, 'Sales Executive', 1), (14, 'Team Manager', 1);
SET IDENTITY_INSERT Profile OFF;
INSERT INTO ProfileRights (profID, modID, prCanAdd, prCanEdit, prCanDelete, prCanView, prCanPrint, prCanCancel, prCanExport) SELECT 1, modID, 1, 1, 1, 1, 1, 1, 1 FROM Modules;
INSERT INTO ProfileRights (profID, modID, prCanAdd, prCanEdit, prCanDelete, prCanView, prCanPrint, prCanCancel, prCanExport) SELECT 13, modID, 1, 1, 1, 1, 1, 1, 1 FROM Modules WHERE modName LIKE 'My - %';
INSERT INTO ProfileRights (profID, modID, prCanAdd, prCanEdit, prCanDelete, prCanView, prCanPrint, prCanCancel, prCanExport) SELECT 14, modID, 1, 1, 1, 1, 1, 1, 1 FROM Modules WHERE modName LIKE 'My - %' OR modName LIKE 'Team - %';
SET IDENTITY_INSERT sysParent ON;
INSERT INTO sysParent (syspID, syspName) VALUES (1, 'Lead Status'), (2, 'Remind Before'), (3, 'Customer Contact');
SET IDENTITY_INSERT sysParent OFF;
SET IDENTITY_INSERT sysChild ON;
INSERT INTO sysChild (syscID, syspID, syscName, syscIsActive) VALUES (1, 1, 'Won', 1), (2, 1, 'Lost', 1), (3, 1, 'Cancelled', 1), (4, 2, '5 Min.', 1), (5, 2, '10 Min.', 1), (6, 2, '30 Min.', 1), (7, 2, '1 Hour', 1),
 (8, 2, 'On Time', 1), (9, 3, 'All Customer', 1), (10, 3, 'Contacted Customer', 1);
SET IDENTITY_INSERT sysChild OFF;
SET IDENTITY_INSERT usrParent ON;
INSERT INTO usrParent (usrpID, usrpName) VALUES (1, 'Customer Type'), (2, 'Source'), (3, 'Priority'), (4, 'Followup Type'), (5, 'Status Reason/Won'), (6, 'Lost Reason'), (7, 'Cancel Reason'), (8, 'Region'), (9, 'Contact Designation'),
 (10, 'Important Date Type'), (11, 'Promotion Type'), (12, 'Reason'), (13, 'Attachment Type'), (14, 'Lead Type'), (15, 'Payment Type'), (16, 'Lead Stage'), (17, 'Quotation Type'), (18, 'Product Type'), (19, 'Team Type'), (20, 'Designation');
SET IDENTITY_INSERT usrParent OFF;
INSERT INTO usrChild (usrpID, usrcName, usrcIsActive) VALUES (16, '1 Contacted', 1), (16, '2 Qualified', 1), (16, '3 Demo', 1), (16, '4 Proposal Sent', 1), (16, '5 Finalization', 1), (17, 'Renewal', 1), (17, 'Service', 1),
 (18, 'Product', 1), (18, 'Spare Part', 1), (18, 'Accessories', 1), (18, 'Service', 1), (19, 'Dealer', 1), (19, 'Branch', 1), (19, 'HO', 1), (20, 'Sales Executive', 1), (20, 'Manager', 1), (20, 'Sales Coordinator', 1), (20, 'Director', 1);
SET IDENTITY_INSERT LastNo ON;
INSERT INTO LastNo (lnoID, lnoType_lstID, lnoLastNumber, lnoDescription) VALUES (1, 1, 0, 'Quotation Number');
SET IDENTITY_INSERT LastNo OFF;
SET IDENTITY_INSERT Terms ON;
INSERT INTO Terms (tcID, tcName, tcIsActive) VALUES (1, 'General', 1);
SET IDENTITY_INSERT Terms OFF;
INSERT INTO TermsDetails (tcID, tdTerm) VALUES (1, 'Payment should be made in advance.'), (1, 'Validity of quotation is 7 days.'), (1, 'We are not responsible for any transit damage loss or leakage.');
SET IDENTITY_INSERT Employee ON;
INSERT INTO Employee (empID, empName, empLoginID, empPassword, profID, empIsActive, empAssignLeads, empShowNoTeam, empCoordinator_empID, empDefaultTeam_tid) VALUES (1, 'Administrator', 'admin', 'admin', 1, 1, 1, 1, 0, 0);
SET IDENTITY_INSERT Employee OFF;
