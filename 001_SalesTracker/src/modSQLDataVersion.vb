''' <summary>
''' Upgrades the SalesTracker SQL Server database one numbered data version at a time.
''' wf_DataVersion takes a version number from 2 to 10 and runs the one matching step routine. Each
''' step creates its own clsDataStore.Access.Transaction, calls BeginTransaction and sends a fixed
''' sequence of schema and data statements. It then writes its number, description and date to
''' DataVersion, commits and shows a confirmation box; on an exception it calls RollbackTransaction
''' and rethrows to wf_DataVersion, which shows the message. Later steps alter tables and rows that
''' earlier steps create, so the steps must run in ascending order.
''' </summary>
Module modSQLDataVersion
    Private Function wf_GetConstrainName(OSQLTrans As clsDataStore.Access.Transaction, TableName As String, ColumnName As String) As String
        Try
            ' The query joins each default constraint to its table on parent_object_id, and to the
            ' column on both object and column ID, so it matches only the default bound to that
            ' exact table and column. SQL Server allows at most one default per column, so at most
            ' one row comes back. Both names are placed between single quotes as literals, so for
            ' ("Enquiry", "promID") the WHERE clause reads t.name= 'Enquiry' and c.NAME='promID'.
            Dim Sql As String = "SELECT df.name 'Constraint Name' , t.name 'Table Name', c.NAME 'Column Name' FROM sys.default_constraints  df INNER JOIN sys.tables t ON df.parent_object_id = t.object_id   INNER JOIN sys.columns c ON df.parent_object_id = c.object_id AND df.parent_column_id = c.column_id   WHERE  t.name= '" & TableName & "' and c.NAME='" & ColumnName & "'"
            ' GetSingleValue is used to read the first column of the result, which is the
            ' server-generated constraint name; the function's String return type converts it on
            ' the way out.
            Return OSQLTrans.GetSingleValue(Sql)
        Catch ex As Exception
            ' After the message box the Function reaches End Function without a Return, so by VB
            ' rules it returns Nothing and the caller carries on without a constraint name.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Function
    ''' <summary>
    ''' Returns True only after step 10 completes. Steps 2 to 9 end the Select without a Return, and
    ''' so does any caught exception, so those calls give the Boolean default False; for example,
    ''' wf_DataVersion(7) returns False even when step 7 commits. A number with no Case, such as 1
    ''' or 11, runs nothing and also returns False.
    ''' </summary>
    Public Function wf_DataVersion(ByVal DataVersion As Long) As Boolean
        Try
            ' Each call applies exactly one step, so going from version 5 to version 8 takes three
            ' calls, with 6, 7 and 8 in that order. Step 10 alters LeadContact, which step 8
            ' creates. Step 8 inserts SystemSettingsParent rows into the table that step 5
            ' creates.
            Select Case DataVersion
                Case 2
                    wf_DataVersion2()
                Case 3
                    wf_DataVersion3()
                Case 4
                    wf_DataVersion4()
                Case 5
                    wf_DataVersion5()
                Case 6
                    wf_DataVersion6()
                Case 7
                    wf_DataVersion7()
                Case 8
                    wf_DataVersion8()
                Case 9
                    wf_DataVersion9()
                Case 10
                    wf_DataVersion10()
                    ' Case 10 is the only branch with an explicit Return.
                    Return True
            End Select
        Catch ex As Exception
            ' Every step routine rolls back its own transaction and then rethrows. By the time
            ' control gets here the step's changes have been handed to RollbackTransaction, and
            ' this message box is the only report of the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Function
    ''' <summary>
    ''' Step 8 renames modules to the Leads wording and adds modules 64 to 66 with profile 1 rights.
    ''' It adds settings parents 7 to 10, customer and lead contact tables, new Employee columns and
    ''' a Lead Stage list. It also drops nine tables and the Enquiry promID column, and widens
    ''' remark columns to 1000 characters.
    ''' </summary>
    Private Sub wf_DataVersion8()
        ' Desciption and DateApplied are spliced between single quotes in the DataVersion insert,
        ' so neither may contain a quote character.
        Dim OSQLTrans As New clsDataStore.Access.Transaction, Desciption As String = "2018 Changes", DateApplied As String = "22/03/2018"
        Dim ConstraintName As String, Strsql As String
        Try
            ' Every statement below goes through OSQLTrans after this call; the Catch block passes
            ' any exception to RollbackTransaction before rethrowing.
            OSQLTrans.BeginTransaction()
            'Organization 
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Master - Parameter' WHERE modid = 1")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Master - Employee' WHERE modid = 2")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Master - Team' WHERE modid = 3")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Master - Product' WHERE modid = 4")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Master - Customer' WHERE modid = 5")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Master - Tax' WHERE modid = 6")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Leads' WHERE modid = 7")
            ' Modules 9, 12 and 13 get these names here and are renamed again near the end of this
            ' step, so the later names are the ones committed. Step 9 then renames 12 and 13 once
            ' more.
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Assign Leads' WHERE modid = 9")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Re Assign Leads' WHERE modid = 12")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Re Open Leads' WHERE modid = 13")
            'Team
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Leads' WHERE modid = 17")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Adhoc Team' WHERE modid = 28")
            'Upload
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Upload - Leads' WHERE modid = 20")
            'My
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My - Leads' WHERE modid = 27")
            'Report
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Reports - History' WHERE modid = 34")
            ' Renames go purely by modid; an UPDATE whose WHERE matches no row changes nothing and
            ' raises no error, so a missing module ID passes unnoticed.
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Utility - SMS' WHERE modid = 35")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Utility - Email' WHERE modid = 36")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My - Reports - History' WHERE modid = 41")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Assign Leads' WHERE modid = 47")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Re Assign Leads' WHERE modid = 48")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Re Open Leads' WHERE modid = 49")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Reports - History' WHERE modid = 52")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Adhoc - Reports - History' WHERE modid = 53")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My - Upload - Leads' WHERE modid = 58")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Force Logout' WHERE modid = 63")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Settings - Control Panel' WHERE modid = 55")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My - Reports - Monthly Report' WHERE modid = 59")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Reports - Monthly Report' WHERE modid = 60")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Reports - Monthly Report' WHERE modid = 61")
            ' IDENTITY_INSERT must be ON to write explicit modID values into an identity column.
            ' SQL Server allows only one table per session to have it ON at a time, so each ON is
            ' switched OFF before the next table's block. Setting SystemSettingsParent ON while
            ' Modules was still ON would fail.
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert Modules on")
            ' modIsActive takes whatever literal ClsValueParser.BooleanValue(True) yields, the
            ' same helper used for the permission flags further down.
            OSQLTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                                         "(64,'Organization - Quotation'," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                                        "(65,'Admin - Settings - DB Settings'," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                                        "(66,'Organization - Reports - Dashboard'," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert Modules off")
            'Delte unwanted modules 
            OSQLTrans.DeleteStatement("DELETE FROM Modules WHERE modID = 56")
            OSQLTrans.DeleteStatement("DELETE FROM Modules WHERE modID = 57")
            OSQLTrans.DeleteStatement("DELETE FROM ProfileRights WHERE modID = 56")
            OSQLTrans.DeleteStatement("DELETE FROM ProfileRights WHERE modID = 57")

            'sys parent and child table change name
            OSQLTrans.UpdateStatement("UPDATE sysParent SET syspName='Lead Status' WHERE syspID = 1")
            OSQLTrans.UpdateStatement("UPDATE sysChild SET syscName='Won' WHERE syscID = 1")
            '***********************************started in user parent 
            OSQLTrans.UpdateStatement("UPDATE usrParent SET usrpName='Status Reason/Won' WHERE usrpID = 5")
            OSQLTrans.UpdateStatement("UPDATE usrParent SET usrpName='Lead Type' WHERE usrpID = 14")
            '************************************
            'system seting add new parrent 
            OSQLTrans.UpdateStatement("UPDATE SystemSettingsParent SET sspName='SMS Customer' WHERE sspID = 6")
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert SystemSettingsParent on")
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsParent(sspID,sspName) VALUES (7,'SMS Employee')")
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsParent(sspID,sspName) VALUES (8,'Email Customer')")
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsParent(sspID,sspName) VALUES (9,'Email Employee')")
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsParent(sspID,sspName) VALUES (10,'Financial year')")
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert SystemSettingsParent off")

            'system seting add new childr 
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert SystemSettingsChild on")
            ' Each new child row is forced to an sscID equal to its sspID (7 to 10), giving one
            ' child per new parent and keeping the two ID columns equal for these rows.
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsChild(sscID,sspID) VALUES (7,7)")
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsChild(sscID,sspID) VALUES (8,8)")
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsChild(sscID,sspID) VALUES (9,9)")
            OSQLTrans.InsertStatement("INSERT INTO SystemSettingsChild(sscID,sspID) VALUES (10,10)")
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert SystemSettingsChild off")


            ' DateApplied is read as day-first text whatever the current culture. The result goes
            ' into the SQL text as yyyy-MM-dd.
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 8 & ",'" & Format(DateTime.ParseExact(DateApplied, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), "yyyy-MM-dd") & "','" & Desciption & "')"
            ' The version row is written partway through the step. It still sits between
            ' BeginTransaction and CommitTransaction, and any later exception leads to
            ' RollbackTransaction.
            OSQLTrans.UpdateStatement(Strsql)

            '***********************************New table
            OSQLTrans.UpdateStatement("set identity_insert sysParent on")
            OSQLTrans.InsertStatement("INSERT INTO sysParent(syspID,syspName) VALUES (3,'Customer Contact')")
            OSQLTrans.UpdateStatement("set identity_insert sysParent off")

            OSQLTrans.UpdateStatement("set identity_insert sysChild on")
            OSQLTrans.InsertStatement("INSERT INTO sysChild(syscID,syspID,syscName,syscIsActive) VALUES (9,3,'All Customer' ," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.InsertStatement("INSERT INTO sysChild(syscID,syspID,syscName,syscIsActive) VALUES (10,3,'Contacted Customer' ," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement("set identity_insert sysChild off")

            '*************************************New table
            OSQLTrans.UpdateStatement("DROP TABLE CustomerContacts")
            ' Both contact tables get an IDENTITY key column, made the primary key by a separate
            ' ALTER TABLE, and an int link column (cusID or enqID) that defaults to 0. Step 10
            ' later widens four of their varchar(25) columns to 50.
            OSQLTrans.UpdateStatement("CREATE TABLE CustomerContact ( cConID int IDENTITY, cusID int DEFAULT 0, cConName  varchar(50), cConDesignation varchar(25), cConMobile varchar(25), cConTelephone varchar(25), cConEmailID varchar(25), cConAddress varchar(255))")
            OSQLTrans.UpdateStatement("ALTER TABLE CustomerContact ADD PRIMARY KEY (cConID)")
            OSQLTrans.UpdateStatement("CREATE TABLE LeadContact( lConID int IDENTITY, enqID int DEFAULT 0, lConName  varchar(50), lConDesignation varchar(25), lConMobile varchar(25), lConTelephone varchar(25), lConEmailID varchar(25), lConAddress varchar(255))")
            OSQLTrans.UpdateStatement("ALTER TABLE LeadContact ADD PRIMARY KEY (lConID)")
            '****************************************************Employee table changes
            OSQLTrans.UpdateStatement("ALTER TABLE Employee ADD empMonthlyTarget Numeric(18,2) DEFAULT 0")
            OSQLTrans.UpdateStatement("ALTER TABLE Employee ADD empSMSLead bit")
            OSQLTrans.UpdateStatement("ALTER TABLE Employee ADD empEmailLead bit")
            OSQLTrans.UpdateStatement("ALTER TABLE Employee ADD empShowCustomer_syscID int DEFAULT 0")

            '**********************************************not supported 
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Enquiry ADD enqStage_usrcID int DEFAULT 0")
            ' Removes the settings parent and child rows whose IDs are 1.
            OSQLTrans.UpdateStatement_SQL_Temp("DELETE FROM SystemSettingsParent WHERE sspID=1")
            OSQLTrans.UpdateStatement_SQL_Temp("DELETE FROM SystemSettingsChild WHERE sscID=1")

            ' Profile 1 gets every permission on modules 64, 65 and 66. The first and third rows
            ' use the literal 1 for the seven flags, and the middle row uses
            ' ClsValueParser.BooleanValue(True).
            OSQLTrans.UpdateStatement_SQL_Temp("INSERT INTO ProfileRights (modID,profID,prCanAdd,prCanEdit,prCanDelete, prCanView, prCanPrint, prCanCancel, prCanExport)" &
                                     "VALUES(64, 1, 1, 1, 1, 1, 1, 1, 1)")
            OSQLTrans.InsertStatement("INSERT INTO ProfileRights (modID,profID,prCanAdd,prCanEdit, prCanDelete,prCanView,prCanPrint,prCanCancel,prCanExport) " &
            " VALUES (65,1," & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement_SQL_Temp("INSERT INTO ProfileRights (modID,profID,prCanAdd,prCanEdit,prCanDelete, prCanView, prCanPrint, prCanCancel, prCanExport)" &
                                     "VALUES(66, 1, 1, 1, 1, 1, 1, 1, 1)")

            ' Parent 16 is inserted with an explicit ID while the five children take identity IDs.
            ' They attach only through usrpID 16, and their names start with 1 to 5, so ordering
            ' by name keeps them in that sequence.
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert usrParent on")
            OSQLTrans.UpdateStatement_SQL_Temp("insert into usrParent (usrpID, usrpName, AuditUserID, AuditCreatedDate, AuditModifiedDate) values (16,'Lead Stage',NULL,NULL,NULL)")
            OSQLTrans.UpdateStatement_SQL_Temp("set identity_insert usrParent off")
            OSQLTrans.UpdateStatement_SQL_Temp("insert into usrChild (usrpID, usrcName, AuditUserID, AuditCreatedDate, AuditModifiedDate,usrcIsActive) values (16,'1 Contacted',NULL,NULL,NULL," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement_SQL_Temp("insert into usrChild (usrpID, usrcName, AuditUserID, AuditCreatedDate, AuditModifiedDate,usrcIsActive) values (16,'2 Qualified',NULL,NULL,NULL," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement_SQL_Temp("insert into usrChild (usrpID, usrcName, AuditUserID, AuditCreatedDate, AuditModifiedDate,usrcIsActive) values (16,'3 Demo',NULL,NULL,NULL," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement_SQL_Temp("insert into usrChild (usrpID, usrcName, AuditUserID, AuditCreatedDate, AuditModifiedDate,usrcIsActive) values (16,'4 Proposal Sent',NULL,NULL,NULL," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement_SQL_Temp("insert into usrChild (usrpID, usrcName, AuditUserID, AuditCreatedDate, AuditModifiedDate,usrcIsActive) values (16,'5 Finalization',NULL,NULL,NULL," & ClsValueParser.BooleanValue(True) & ")")

            ' DROP TABLE discards each table's rows along with its definition.
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE ColdCall")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE ColdCallFollowup")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE CustomerImpDates")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE ProductAttachment")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE ProductLink")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE ProductOffer")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE Promotion")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE PromotionProduct")
            OSQLTrans.UpdateStatement_SQL_Temp("DROP TABLE EnquiryTentativeClosureHistory")

            'UpdateStatement is not supported with temporary tables or table variables.
            ConstraintName = wf_GetConstrainName(OSQLTrans, "Enquiry", "promID")
            ' Square brackets let the generated name, which can hold double underscores and hex
            ' digits, be used as an identifier as it stands.
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Enquiry DROP CONSTRAINT [" & ConstraintName & "]")

            ' This drop only succeeds once the default constraint from the previous statement is
            ' gone.
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Enquiry DROP COLUMN promID")

            ' Widening a varchar keeps existing text. fupRemarks and fupNextRemarks were set to
            ' 255 by step 2 and now go to 1000.
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Enquiry ALTER COLUMN enqRemarks VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Enquiry ALTER COLUMN enqStatusRemarks VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Enquiry ALTER COLUMN enqNextFupRemarks VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Enquiry ALTER COLUMN enqPaymentRemark VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Followup ALTER COLUMN fupRemarks VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Followup ALTER COLUMN fupNextRemarks VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Customer ALTER COLUMN cusRemarks VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Employee ALTER COLUMN empRemarks VARCHAR(1000)")
            OSQLTrans.UpdateStatement_SQL_Temp("ALTER TABLE Team ALTER COLUMN tRemarks VARCHAR(1000)")

            ' These statements overwrite names given earlier in this step. Module 9 ends as
            ' 'Organization - Assign' rather than 'Organization - Assign Leads', and 47 to 49 lose
            ' the word Leads the same way.
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Organization - Assign'WHERE(modid = 9)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Organization - Followup'WHERE(modid = 10)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Organization - Re Assign'WHERE(modid = 12)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Organization - Re Open'WHERE(modid = 13)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Team - Assign'WHERE(modid = 47)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Team - Re Assign'WHERE(modid = 48)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Team - Re Open'WHERE(modid = 49)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Team - Reports - Report'WHERE(modid = 50)")
            OSQLTrans.UpdateStatement_SQL_Temp("UPDATE Modules SET modname ='Team - Reports - MIS'WHERE(modid = 51)")

            ' The commit comes only after every statement above has run without throwing; the
            ' confirmation box follows it.
            OSQLTrans.CommitTransaction()

            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")
        Catch ex As Exception
            ' RollbackTransaction is called before the rethrow, so wf_DataVersion receives the
            ' exception only after this step's work has been handed back.
            OSQLTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 9 adds module 67 and a Report Title settings parent with one child holding four caption
    ''' texts. It also moves four re-assign and re-open modules under Utility.
    ''' </summary>
    Private Sub wf_DataVersion9()
        Dim OSqlTrans As New clsDataStore.Access.Transaction, Desciption As String = "Added Report Title in control Panel"
        Dim DateOccurred As String, Strsql As String
        Try
            OSqlTrans.BeginTransaction()
            ' CDate reads the year-first slashed literal and Format writes it back in the same
            ' yyyy/MM/dd order. The text placed in SQL is therefore slash-separated, unlike the
            ' yyyy-MM-dd text of steps 2 to 8.
            DateOccurred = Format(CDate("2019/05/02"), "yyyy/MM/dd")
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 9 & ",'" & DateOccurred & "','" & Desciption & "')"
            OSqlTrans.UpdateStatement(Strsql)
            ' Module 67 is written with every column given, including modparentID 0 and NULL audit
            ' fields, following the same column list step 2 used for module 34.
            OSqlTrans.UpdateStatement_SQL_Temp("set identity_insert Modules on")
            OSqlTrans.UpdateStatement_SQL_Temp("INSERT INTO Modules (modID, modName, modIsActive, modparentID, AuditUserID, AuditCreatedDate, AuditModifiedDate) values (67,'Organization - Utility - Universal Search',-1,0,NULL,NULL,NULL)")
            OSqlTrans.UpdateStatement_SQL_Temp("set identity_insert Modules off")

            ' Parent 11 gets an explicit ID, but the child at the next statement does not, so its
            ' sscID comes from the SystemSettingsChild identity and it links to the parent only
            ' through sspID 11.
            OSqlTrans.UpdateStatement("set identity_insert SystemSettingsParent on")
            OSqlTrans.InsertStatement("INSERT INTO SystemSettingsParent(sspID,sspName) VALUES (11,'Report Title')")
            OSqlTrans.UpdateStatement("set identity_insert SystemSettingsParent off")
            ' The child row stores the four captions in sscText1 to sscText4; step 10 later widens
            ' those columns to 1000 characters.
            OSqlTrans.UpdateStatement("INSERT INTO SystemSettingsChild(sspID,sscText1,sscText2,sscText3,sscText4) VALUES (11,'Company Name','Address','Telephone & Email','Tax Number')")

            ' These names replace the ones step 8 gave modules 12, 13, 48 and 49.
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Utility - Re Assign'WHERE(modid = 12)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Utility - Re Open'WHERE(modid = 13)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Utility - Re Assign'WHERE(modid = 48)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Utility - Re Open'WHERE(modid = 49)")

            ' Same commit, message and rollback pattern as every other step.
            OSqlTrans.CommitTransaction()
            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")
        Catch ex As Exception
            OSqlTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 10 adds quotation numbering, brands, terms, team product and brand links, and new
    ''' modules 68 to 84. It extends quotation, customer, team, product, employee and order tables
    ''' and back-fills existing rows.
    ''' </summary>
    Private Sub wf_DataVersion10()
        Dim OSqlTrans As New clsDataStore.Access.Transaction, Desciption As String = "Version 2020"
        Dim DateOccurred As String, Strsql As String
        Try
            OSqlTrans.BeginTransaction()
            ' Same year-first slash formatting as step 9.
            DateOccurred = Format(CDate("2020/02/28"), "yyyy/MM/dd")
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 10 & ",'" & DateOccurred & "','" & Desciption & "')"
            OSqlTrans.UpdateStatement(Strsql)
            'Quotation
            OSqlTrans.UpdateStatement("CREATE TABLE LastNo(lnoID int IDENTITY,lnoType_lstID int DEFAULT 0,lnoLastNumber int DEFAULT 0,lnoDescription varchar(100) )")
            OSqlTrans.UpdateStatement("ALTER TABLE LastNo ADD PRIMARY KEY (lnoID)")
            ' The seed comes from MAX(qhNo). This read goes through
            ' clsDataStore.Access.GetSingleValue rather than through OSqlTrans.
            Strsql = "SELECT MAX(qhNo) FROM QuotationHeader "
            Dim obj As Object = clsDataStore.Access.GetSingleValue(Strsql)
            ' MAX over an empty table returns NULL, which arrives as DBNull, so an empty
            ' QuotationHeader seeds the counter with 0; if the highest qhNo is 57, the counter
            ' starts at 57.
            If IsDBNull(obj) Then
                obj = 0
            End If
            OSqlTrans.UpdateStatement("set identity_insert LastNo on")
            ' obj is concatenated straight into the VALUES list, so it must render as a bare
            ' number.
            OSqlTrans.UpdateStatement("INSERT INTO LastNo(lnoID,lnoType_lstID,lnoLastNumber,lnoDescription) VALUES (1,1," & obj & ",'Quotation Number')")
            OSqlTrans.UpdateStatement("set identity_insert LastNo off")
            ' Brand, Terms and TermsDetails follow the same pattern: an IDENTITY key made primary
            ' by a separate ALTER TABLE, with link columns defaulting to 0.
            OSqlTrans.UpdateStatement("CREATE TABLE Brand(bndID int IDENTITY,bndName varchar(100) ,bndContactPerson varchar(100) ,bndAddress varchar(255) ,bndTelephone varchar(255) ,bndMobileNo varchar(255) ,bndEmail varchar(255) ,bndWebsite varchar(50),bndFaxNo varchar(25) ,bndNotes varchar(1000) ,bndIsActive bit DEFAULT 0) ")
            OSqlTrans.UpdateStatement("ALTER TABLE Brand ADD PRIMARY KEY (bndID)")
            OSqlTrans.UpdateStatement("CREATE TABLE Terms (tcID int IDENTITY, tcName Varchar(100), tcIsActive bit DEFAULT 0)")
            OSqlTrans.UpdateStatement("ALTER TABLE Terms ADD PRIMARY KEY (tcID)")
            OSqlTrans.UpdateStatement("CREATE TABLE TermsDetails (tdID int IDENTITY, tcID int DEFAULT 0, tdTerm Varchar(255))")
            OSqlTrans.UpdateStatement("ALTER TABLE TermsDetails ADD PRIMARY KEY (tdID)")
            ' The value InsertStatement returns for the General header is used as tcID in the
            ' three detail rows, so the default terms link to that header whatever identity value
            ' it received.
            Dim vtcID As Int64 = OSqlTrans.InsertStatement("INSERT INTO Terms(tcName,tcIsActive) VALUES('General',1)")
            OSqlTrans.InsertStatement("INSERT INTO TermsDetails(tcID,tdTerm) VALUES(" & vtcID & ",'Payment should be made in advance.')")
            OSqlTrans.InsertStatement("INSERT INTO TermsDetails(tcID,tdTerm) VALUES(" & vtcID & ",'Validity of quotation is 7 days.')")
            OSqlTrans.InsertStatement("INSERT INTO TermsDetails(tcID,tdTerm) VALUES(" & vtcID & ",'We are not responsible for any transit damage loss or leakage.')")
            'Enquiry Product
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryProduct ADD bndID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryProduct ADD epModel varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryProduct ADD epDescription VARCHAR(255)")
            OSqlTrans.UpdateStatement("UPDATE EnquiryProduct SET bndID=0, epModel='', epDescription='' ")

            'Module
            OSqlTrans.UpdateStatement("set identity_insert Modules on")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(68,'Master - Brand'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(69,'Master - Terms'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(70,'Organization - Upload - Brand'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(71,'Coordinator - Leads'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(72,'Coordinator - Followup'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(73,'Coordinator - Closure'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(74,'Coordinator - Reports - Smart Report'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(76,'Team - Followup'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(77,'Adhoc - Reports - Smart Report'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(78,'Coordinator - Quotation'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(79,'Team - Quotation'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(80,'Coordinator - Reports - MIS'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.UpdateStatement("set identity_insert Modules off")

            'Quotation
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ALTER Column qhName varchar(100)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ALTER Column qhAddress varchar(255)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD qhContactPerson varchar(100)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD qhTaxNo varchar(100)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD qhType_usrcID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD qhDescription varchar(255)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD qhRounding numeric(18,2) DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD cusID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD empID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD tcID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD tID int DEFAULT 0")

            ' QuotationDetails is the table step 4 created, and qdDescription is the column step 5
            ' added as varchar(100); here it is widened to 255.
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationDetails ALTER Column qdDescription varchar(255)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD bndID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD qdModel varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD qdDiscountPercentage numeric(18,2) DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD qdDiscountAmount numeric(18,2) DEFAULT 0")
            OSqlTrans.UpdateStatement("UPDATE QuotationDetails SET bndID=0, qdModel='', qdDiscountPercentage=0, qdDiscountAmount=0 ")

            OSqlTrans.UpdateStatement("ALTER TABLE QuotationTax ALTER Column qtaxTaxableItem varchar(100)")

            'usrParent
            'New
            OSqlTrans.UpdateStatement("set identity_insert usrParent on")
            OSqlTrans.UpdateStatement("INSERT INTO usrParent (usrpID,usrpName) VALUES (17,'Quotation Type')")
            OSqlTrans.UpdateStatement("INSERT INTO usrParent (usrpID,usrpName) VALUES (18,'Product Type')")
            OSqlTrans.UpdateStatement("INSERT INTO usrParent (usrpID,usrpName) VALUES (19,'Team Type')")
            OSqlTrans.UpdateStatement("INSERT INTO usrParent (usrpID,usrpName) VALUES (20,'Designation')")
            OSqlTrans.UpdateStatement("set identity_insert usrParent off")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(17,'Renewal',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(17,'Service',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(18,'Product',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(18,'Spare Part',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(18,'Accessories',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(18,'Service',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(19,'Dealer',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(19,'Branch',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(19,'HO',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(20,'Sales Executive',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(20,'Manager',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(20,'Sales Coordinator',1)")
            OSqlTrans.UpdateStatement("INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) VALUES(20,'Director',1)")

            'Customer
            OSqlTrans.UpdateStatement("ALTER TABLE Customer ADD cusTax varchar(100)")
            OSqlTrans.UpdateStatement("ALTER TABLE Customer ADD tID int DEFAULT 0")
            OSqlTrans.UpdateStatement("UPDATE Customer SET cusTax='', tID=0 ")

            'Team
            OSqlTrans.UpdateStatement("ALTER TABLE Team ADD tType_usrcID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE Team ADD tShowAllProduct bit DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE Team ADD tShowAllBrand bit DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE Team ADD tReportName varchar(255)")
            OSqlTrans.UpdateStatement("ALTER TABLE Team ADD tReportAddress varchar(255)")
            OSqlTrans.UpdateStatement("ALTER TABLE Team ADD tReportContact varchar(255)")
            OSqlTrans.UpdateStatement("ALTER TABLE Team ADD tReportTaxNo varchar(255)")
            ' Existing teams are set to show all products and all brands, with empty report header
            ' texts and type 0.
            OSqlTrans.UpdateStatement("UPDATE Team SET tType_usrcID=0, tShowAllProduct=" & ClsValueParser.BooleanValue(True) & ", " &
                                      " tShowAllBrand=" & ClsValueParser.BooleanValue(True) & ", tReportName=''," &
                                      " tReportAddress='', tReportContact='', tReportTaxNo='' ")

            'Team Product
            OSqlTrans.UpdateStatement("CREATE TABLE TeamProducts (tpID int IDENTITY, tID int DEFAULT 0, prodID int DEFAULT 0)")
            OSqlTrans.UpdateStatement("ALTER TABLE TeamProducts ADD PRIMARY KEY (tpID)")
            'Team Brand
            OSqlTrans.UpdateStatement("CREATE TABLE TeamBrands (tbID int IDENTITY, tID int DEFAULT 0, bndID int DEFAULT 0)")
            OSqlTrans.UpdateStatement("ALTER TABLE TeamBrands ADD PRIMARY KEY (tbID)")

            'Product
            OSqlTrans.UpdateStatement("ALTER TABLE Product ADD prodHSNCode varchar(100)")
            OSqlTrans.UpdateStatement("ALTER TABLE Product ADD prodType_usrcID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE Product ALTER COLUMN prodDescription varchar(255)")
            OSqlTrans.UpdateStatement("ALTER TABLE Product ADD prodNotes VARCHAR(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE Product ADD prodUnit VARCHAR(25)")
            ' Existing products get empty texts and type 0 in the new columns.
            OSqlTrans.UpdateStatement("UPDATE Product SET prodHSNCode='', prodType_usrcID=0, prodNotes='', prodUnit='' ")

            'Employee
            OSqlTrans.UpdateStatement("ALTER TABLE Employee ADD empLastLoginDate DateTime")
            OSqlTrans.UpdateStatement("ALTER TABLE Employee ADD empCoordinator_empID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE Employee ADD empAssignLeads bit DEFAULT 0")

            'Order
            OSqlTrans.UpdateStatement("ALTER TABLE OrderProduct ADD bndID int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE OrderProduct ADD opModel varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE OrderProduct ADD opDescription VARCHAR(255)")
            OSqlTrans.UpdateStatement("UPDATE OrderProduct SET bndID=0, opModel='', opDescription='' ")

            'Enquiry
            OSqlTrans.UpdateStatement("ALTER TABLE Enquiry ADD tID int DEFAULT 0")
            ' Existing leads are set to team 0.
            OSqlTrans.UpdateStatement("UPDATE Enquiry SET tID=0")

            'Report Module
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='My - Reports - Smart Report'WHERE(modid = 26)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Coordinator - Reports - Smart Report'WHERE(modid = 74)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Team - Reports - Smart Report'WHERE(modid = 50)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Reports - Smart Report'WHERE(modid = 25)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Adhoc - Reports - Smart Report'WHERE(modid = 77)")
            OSqlTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Settings - License'WHERE(modid = 30)")

            'EnquiryReassignHistory
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryReassignHistory ADD tID_From int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryReassignHistory ADD tID_To int DEFAULT 0")
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryReassignHistory ALTER Column erhReason varchar(255)")
            OSqlTrans.UpdateStatement("UPDATE EnquiryReassignHistory SET tID_From=0, tID_To=0 ")

            'EnquiryAttachment
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryAttachment ALTER Column eaRemarks varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryFTP ALTER Column efRemarks varchar(1000)")

            'System Parent - New
            OSqlTrans.InsertStatement("set identity_insert SystemSettingsParent ON")
            OSqlTrans.InsertStatement("insert into SystemSettingsParent (sspID, sspName) values (12,'Show Wizard')")
            OSqlTrans.InsertStatement("set identity_insert SystemSettingsParent OFF")
            'System Child - New
            OSqlTrans.InsertStatement("insert into SystemSettingsChild (sspID, sscYesNo1) values (12," & ClsValueParser.BooleanValue(True) & ")")

            'Quotation Terms
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationTerms ALTER COLUMN qtTerms varchar(255)")

            'Employee 
            OSqlTrans.UpdateStatement("ALTER TABLE Employee ADD empShowNoTeam bit DEFAULT 0")

            'New Module
            OSqlTrans.UpdateStatement("set identity_insert Modules ON")
            ' Modules 81 to 84 are added in three separate ON/OFF blocks spread through the step;
            ' each block turns Modules identity-insert OFF before other statements run.
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(81,'Team - Upload - Leads'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.UpdateStatement("set identity_insert Modules OFF")

            'Enquiry Attachment
            OSqlTrans.UpdateStatement("ALTER TABLE EnquiryAttachment ADD eaFileSize decimal(18,2) DEFAULT 0")
            ' Existing attachments get a file size of 0 rather than NULL.
            OSqlTrans.UpdateStatement("UPDATE EnquiryAttachment SET eaFileSize=0 ")


            'Employee Default team
            OSqlTrans.UpdateStatement("ALTER TABLE Employee ADD empDefaultTeam_tid int DEFAULT 0")
            ' Existing employees get no coordinator, lead assignment and no-team display switched
            ' on, and default team 0.
            OSqlTrans.UpdateStatement("UPDATE Employee SET empCoordinator_empID=0, empAssignLeads=" & ClsValueParser.BooleanValue(True) & ", " &
                                      " empShowNoTeam=" & ClsValueParser.BooleanValue(True) & ", empDefaultTeam_tid=0 ")

            'New Module
            OSqlTrans.UpdateStatement("set identity_insert Modules ON")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(82,'Adhoc - Reports - MIS'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.UpdateStatement("set identity_insert Modules OFF")

            'System Parent - New
            OSqlTrans.UpdateStatement("set identity_insert SystemSettingsParent ON")
            ' Parent 13 gets a child row with only sspID set, so its text and flag columns start
            ' as NULL.
            OSqlTrans.InsertStatement("INSERT INTO SystemSettingsParent(sspID,sspName) VALUES (13,'Quotation Notes')")
            OSqlTrans.UpdateStatement("set identity_insert SystemSettingsParent OFF")
            'System Child - New
            OSqlTrans.InsertStatement("INSERT INTO SystemSettingsChild(sspID) VALUES (13)")

            'Quotation Header
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ADD qhDescriptionThankyou VARCHAR(255)")

            'New Module
            OSqlTrans.UpdateStatement("set identity_insert Modules ON")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(83,'My - Utility - Re Assign'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.InsertStatement("INSERT INTO Modules (modID,modName,modIsActive) VALUES " &
                                      "(84,'My - Utility - Re Open'," & ClsValueParser.BooleanValue(True) & ")")
            OSqlTrans.UpdateStatement("set identity_insert Modules OFF")

            'Table Structure Change
            OSqlTrans.UpdateStatement("ALTER TABLE LeadContact ALTER Column lConDesignation varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE LeadContact ALTER Column lConMobile varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE LeadContact ALTER Column lConTelephone varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE LeadContact ALTER Column lConEmailID varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE CustomerContact ALTER Column cConDesignation varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE CustomerContact ALTER Column cConMobile varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE CustomerContact ALTER Column cConTelephone varchar(50)")
            OSqlTrans.UpdateStatement("ALTER TABLE CustomerContact ALTER Column cConEmailID varchar(50)")

            ' qhDescription was added above as varchar(255) and is widened in the same step.
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ALTER Column qhDescription varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE QuotationHeader ALTER Column qhDescriptionThankyou varchar(1000)")

            'Quotation Header 
            OSqlTrans.UpdateStatement("Update QuotationHeader Set qhContactPerson='', qhTaxNo='', qhType_usrcID=0, qhDescription='', qhRounding=0, cusID=0, empID=0, tcID=0, tID=0, qhDescriptionThankyou='' ")
            ' Each quotation takes the empID of its Enquiry through enqID; quotations with no
            ' matching Enquiry keep the 0 set by the previous statement.
            OSqlTrans.UpdateStatement("UPDATE qh SET qh.empid = enq.empID FROM QuotationHeader AS qh INNER JOIN Enquiry AS enq ON qh.enqID = enq.enqID")

            'System Settings
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText1 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText2 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText3 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText4 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText5 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText6 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText7 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText8 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText9 varchar(1000)")
            OSqlTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ALTER Column sscText10 varchar(1000)")

            'Profile 
            OSqlTrans.UpdateStatement("UPDATE Profile SET profName ='Team Manager' WHERE profID=14")

            ' Commit happens only after the whole sequence, including the LastNo seed and the
            ' back-fills, ran without error.
            OSqlTrans.CommitTransaction()
            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")
        Catch ex As Exception
            OSqlTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 2 adds module 34 with full rights for profile 1 and grants profile 1 export on every
    ''' module. It widens several remark and address columns and raises both product quantity
    ''' columns to four decimal places.
    ''' </summary>
    Private Sub wf_DataVersion2()
        Dim OSQLTrans As New clsDataStore.Access.Transaction, Desciption As String = "34 module add and change in table structure", DateApplied As String = "11/04/2010"
        Dim Strsql As String
        Try
            OSQLTrans.BeginTransaction()
            ' The identity-insert switch and the explicit row are sent through InsertStatement.
            ' The row gives modIsActive as -1 and NULL audit fields.
            OSQLTrans.InsertStatement("set identity_insert modules on")
            OSQLTrans.InsertStatement("insert into Modules (modID, modName, modIsActive, modparentID, AuditUserID, AuditCreatedDate, AuditModifiedDate) values (34,'Enquiry_EnquiryHistory',-1,0,NULL,NULL,NULL);")
            OSQLTrans.InsertStatement("set identity_insert modules off")
            ' The rights row for module 34 is inserted before the UPDATE below, so it is also
            ' covered when every profile 1 row gets prCanExport=1.
            OSQLTrans.InsertStatement("INSERT INTO ProfileRights (modID,profID,prCanAdd,prCanEdit, prCanDelete,prCanView,prCanPrint,prCanCancel,prCanExport)  VALUES (34,1,1,1,1,1,1,1,1)")
            OSQLTrans.UpdateStatement("UPDATE ProfileRights SET prCanExport=1 WHERE ProfID=1")
            ' Widening to 255 keeps existing text; step 8 widens these Followup columns again to
            ' 1000.
            OSQLTrans.UpdateStatement("ALTER TABLE followup ALTER COLUMN fupRemarks Varchar(255)")
            OSQLTrans.UpdateStatement("ALTER TABLE Followup ALTER COLUMN fupNextRemarks Varchar(255)")
            OSQLTrans.UpdateStatement("ALTER TABLE Employee ALTER COLUMN empAddress Varchar(255)")
            OSQLTrans.UpdateStatement("ALTER TABLE Enquiry ALTER COLUMN enqNextFupRemarks Varchar(255)")

            ' SQL Server refuses to change a column's type while a default constraint depends on
            ' it. The default is dropped, the column becomes Numeric(18,4), and an equivalent
            ' default of 0 is added back under the same name.
            OSQLTrans.InsertStatement("ALTER TABLE EnquiryProduct DROP CONSTRAINT [DF__EpQuantity]")
            OSQLTrans.UpdateStatement("ALTER TABLE EnquiryProduct ALTER COLUMN epQuantity Numeric(18,4)")
            ' The re-added constraint keeps the exact fixed name, so the drop-alter-add sequence
            ' can be repeated by name; it relies on the database already carrying that name.
            OSQLTrans.InsertStatement("ALTER TABLE EnquiryProduct ADD CONSTRAINT [DF__EpQuantity]DEFAULT 0 FOR epQuantity")

            ' Same drop, alter and re-add sequence for OrderProduct.opQuantity, again with a fixed
            ' constraint name.
            OSQLTrans.InsertStatement("ALTER TABLE OrderProduct DROP CONSTRAINT [DF__OrderProd__opQuantity]")
            OSQLTrans.UpdateStatement("ALTER TABLE OrderProduct ALTER COLUMN opQuantity Numeric(18,4)")
            OSQLTrans.InsertStatement("ALTER TABLE OrderProduct ADD CONSTRAINT [DF__OrderProd__opQuantity]DEFAULT 0 FOR opQuantity")


            ' ParseExact throws a FormatException if DateApplied does not match dd/MM/yyyy
            ' exactly. That exception reaches the Catch block and rolls back the whole step.
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 2 & ",'" & Format(DateTime.ParseExact(DateApplied, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), "yyyy-MM-dd") & "','" & Desciption & "')"
            ' In this step the version row goes through InsertStatement; the later steps send
            ' theirs through UpdateStatement.
            OSQLTrans.InsertStatement(Strsql)
            OSQLTrans.CommitTransaction()
            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")
        Catch ex As Exception
            OSQLTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 3 adds two modules, gives profile 1 full rights on them and renames module 34.
    ''' </summary>
    Private Sub wf_DataVersion3()
        Dim OSQLTrans As New clsDataStore.Access.Transaction, Desciption As String = "SMS,Mail,upload myenquiry & update modid=34", DateApplied As String = "31/05/2010"
        ' The flag literal is computed once and reused for all seven permission columns in both
        ' rights rows.
        Dim Strsql As String, isactive As String = ClsValueParser.BooleanValue(True)
        Try
            OSQLTrans.BeginTransaction()
            ' These two rows carry no modID, so their IDs come from the Modules identity.
            OSQLTrans.InsertStatement("INSERT INTO Modules (modName,modIsActive) VALUES ('Utility - SMS'," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modName,modIsActive) VALUES ('Utility - Send Mail'," & ClsValueParser.BooleanValue(True) & ")")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modName='Enquiry - EnquiryHistory' WHERE ModID=34")

            ' The rights rows name modID 35 and 36 directly, which match the modules just inserted
            ' only if the identity hands out 35 and 36 after module 34 from step 2.
            OSQLTrans.InsertStatement("INSERT INTO ProfileRights (modID,profID,prCanAdd,prCanEdit, prCanDelete,prCanView,prCanPrint,prCanCancel,prCanExport)  VALUES (35,1," & isactive & "," & isactive & "," & isactive & "," & isactive & "," & isactive & "," & isactive & "," & isactive & ")")
            OSQLTrans.InsertStatement("INSERT INTO ProfileRights (modID,profID,prCanAdd,prCanEdit, prCanDelete,prCanView,prCanPrint,prCanCancel,prCanExport)  VALUES (36,1," & isactive & "," & isactive & "," & isactive & "," & isactive & "," & isactive & "," & isactive & "," & isactive & ")")

            ' The three date-carrying steps before step 5 all convert DateApplied with ParseExact
            ' under the invariant culture.
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 3 & ",'" & Format(DateTime.ParseExact(DateApplied, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), "yyyy-MM-dd") & "','" & Desciption & "')"
            OSQLTrans.InsertStatement(Strsql)

            OSQLTrans.CommitTransaction()

            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")
        Catch ex As Exception
            OSQLTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 4 rebuilds QuotationDetails with default constraints, activates modules 6 and 15 and
    ''' creates EnquiryFTP.
    ''' </summary>
    Private Sub wf_DataVersion4()
        Dim OSQLTrans As New clsDataStore.Access.Transaction, Desciption As String = "Tax,Quotation,change in Quto_detail table", DateApplied As String = "15/12/2010"
        Dim Strsql As String, isactive As String = ClsValueParser.BooleanValue(True)
        Try

            OSQLTrans.BeginTransaction()
            ' Dropping QuotationDetails discards every existing quotation line before the table is
            ' recreated.
            OSQLTrans.UpdateStatement("DROP Table QuotationDetails")

            ' qdID is numeric IDENTITY with no primary key declared; qhID and prodID default to 0
            ' inline.
            OSQLTrans.UpdateStatement("CREATE TABLE QuotationDetails ( qdID numeric IDENTITY, qhID int DEFAULT 0, prodID int DEFAULT 0, qdQty Numeric(18,2) , qdRate numeric(18,2), qdAmount numeric(18,4), AuditUserID VARCHAR(50), AuditCreatedDate datetime , AuditModifiedDate DateTime )")
            ' These defaults get fixed names instead of server-generated ones, so they can be
            ' addressed by name without a lookup like wf_GetConstrainName.
            OSQLTrans.UpdateStatement("ALTER TABLE QuotationDetails  ADD CONSTRAINT [DF__QuotDetail__qdQty]  DEFAULT 0 FOR qdQty")
            OSQLTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD CONSTRAINT [DF__QuotDetail__qdRate] DEFAULT 0 FOR qdRate")
            OSQLTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD CONSTRAINT [DF__QuotDetail__qdAmount] DEFAULT 0 FOR qdAmount")

            ' isactive is a String, so + joins text here; the result is the same as using &.
            OSQLTrans.UpdateStatement("UPDATE Modules SET modIsActive=" + isactive + " WHERE modID=6")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modIsActive=" + isactive + " WHERE modID=15")

            ' efRemarks is created as varchar(255); step 10 widens it to 1000.
            OSQLTrans.UpdateStatement("CREATE TABLE [EnquiryFTP]([efID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,[enqID] [numeric](18, 0) NULL,[efFileName] [varchar](255) NULL,[efDate] [datetime] NULL,[efType_usrcID] [numeric](18, 0) NULL,[efRemarks] [varchar](255)  NULL,[efFilesize] [decimal](18, 2) NULL,[AuditUserID] [varchar](50) NULL,[AuditCreatedDate] [datetime] NULL,[AuditModifiedDate] [datetime] NULL)")
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 4 & ",'" & Format(DateTime.ParseExact(DateApplied, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), "yyyy-MM-dd") & "','" & Desciption & "')"
            OSQLTrans.UpdateStatement(Strsql)

            OSQLTrans.CommitTransaction()

            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")
        Catch ex As Exception
            OSQLTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 5 renames modules 1 to 36, adds twenty-six modules and removes five with their rights.
    ''' It creates UserSettings, LicensedTo, Registration and the SystemSettings parent and child
    ''' tables, and rebuilds Tax. It adds IsActive flags to five master tables and moves rights from
    ''' module 11 to module 39.
    ''' </summary>
    Private Sub wf_DataVersion5()
        ' DateApplied uses a month name here, so it is converted with CDate at the end of the step
        ' instead of with ParseExact. CDate reads the text according to the current culture.
        Dim OSQLTrans As New clsDataStore.Access.Transaction, Desciption As String = "2011 Changes", DateApplied As String = "25/May/2011"
        Dim Strsql As String

        Try
            OSQLTrans.BeginTransaction()

            'Renaming of modules
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Master - Parameter' WHERE modid = 1")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Master - Employee' WHERE modid = 2")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Master - Team' WHERE modid = 3")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Master - Product' WHERE modid = 4")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Master - Customer' WHERE modid = 5")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Master - Tax' WHERE modid = 6")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - New Enquiry' WHERE modid = 7")

            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Assign Enquiry' WHERE modid = 9")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Follow up' WHERE modid = 10")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Closure' WHERE modid = 11")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Re Assign Enquiry' WHERE modid = 12")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Re Open Enquiry' WHERE modid = 13")

            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Enquiry - Quotation' WHERE modid = 15")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My Team - Enquiry' WHERE modid = 17")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Upload - Product' WHERE modid = 18")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Upload - Customer' WHERE modid = 19")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Upload - Enquiry' WHERE modid = 20")

            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Data - Backup' WHERE modid = 21")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Data - Restore' WHERE modid = 22")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Profile' WHERE modid = 24")

            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Reports - Report' WHERE modid = 25")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My - Reports - Report' WHERE modid = 26")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My - Enquiry' WHERE modid = 27")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My Team - Adhoc Team' WHERE modid = 28")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='My - Change Password' WHERE modid = 29")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Settings - Registered To' WHERE modid = 30")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Attachment - Backup' WHERE modid = 31")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Admin - Attachment - Restore' WHERE modid = 32")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Upload - Parameter' WHERE modid = 33")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Reports - EnquiryHistory' WHERE modid = 34")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Utility-SMS' WHERE modid = 35")
            OSQLTrans.UpdateStatement("UPDATE Modules SET modname ='Organization - Send Mail' WHERE modid = 36")

            ' None of the new modules carry a modID, so each receives the next identity value in
            ' the order listed; later steps address modules only by number.
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Followup',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Closure',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Reports - MIS',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Reports - Enquiry History',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Reports - Dashboard',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Utility - SMS',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Utility - Email',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Profile',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Closure',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Assign Enquiry',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Re Assign Enquiry',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Re Open Enquiry',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Reports - Team Reports',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Reports - Team MIS',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Reports - Team Enquiry History',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Adhoc - Enquiry History',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Organization - Reports - MIS',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Admin - Control Panel',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Admin - Create Database',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Admin - Upgrade Data Version',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Upload - Enquiry',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('My - Monthly Report',1)")

            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Team - Monthly Report',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules (modname,modIsActive) VALUES ('Organization - Monthly Report',1)")
            OSQLTrans.InsertStatement("INSERT INTO Modules(modName,modIsActive) VALUES('Team - Reports - Dashboard',1)")

            ' UserSettings is created with a numeric IDENTITY key that the next statement makes
            ' the primary key.
            OSQLTrans.UpdateStatement("CREATE TABLE UserSettings ( " &
                              "usetID numeric IDENTITY, " &
                              "ssetID numeric, " &
                              "usetName  varchar(255), " &
                              "usetText varchar(255), " &
                              "usetNumber numeric, " &
                              "usetDate datetime, " &
                              "usetYesNo bit, " &
                              "empID numeric(18, 0))")
            OSQLTrans.UpdateStatement("ALTER TABLE UserSettings ADD PRIMARY KEY (usetID)")

            ' These columns extend the QuotationDetails table that step 4 recreated; qdDescription
            ' is widened later by step 10.
            OSQLTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD qdUnit VARCHAR(25)")
            OSQLTrans.UpdateStatement("ALTER TABLE QuotationDetails ADD qdDescription VARCHAR(100)")

            OSQLTrans.UpdateStatement("UPDATE sysChild SET syscName='Cancelled' WHERE syscID = 3")

            ' Each removed module's ProfileRights rows go too, so no rights row is left for modID
            ' 8, 14, 16, 23 or 37.
            OSQLTrans.DeleteStatement("DELETE FROM Modules WHERE modID = 8")
            OSQLTrans.DeleteStatement("DELETE FROM Modules WHERE modID = 14")
            OSQLTrans.DeleteStatement("DELETE FROM Modules WHERE modID = 16")
            OSQLTrans.DeleteStatement("DELETE FROM Modules WHERE modID = 23")
            OSQLTrans.DeleteStatement("DELETE FROM Modules WHERE modID = 37")
            OSQLTrans.DeleteStatement("DELETE FROM ProfileRights WHERE modID = 8")
            OSQLTrans.DeleteStatement("DELETE FROM ProfileRights WHERE modID = 14")
            OSQLTrans.DeleteStatement("DELETE FROM ProfileRights WHERE modID = 16")
            OSQLTrans.DeleteStatement("DELETE FROM ProfileRights WHERE modID = 23")
            OSQLTrans.DeleteStatement("DELETE FROM ProfileRights WHERE modID = 37")

            ' The new IsActive columns have no default, so every existing row starts as NULL until
            ' the back-fill UPDATEs later in this step. Tax is absent from that back-fill because
            ' its table is dropped and recreated in between.
            OSQLTrans.UpdateStatement("ALTER TABLE Employee ADD empIsActive bit")
            OSQLTrans.UpdateStatement("ALTER TABLE usrChild ADD usrcIsActive bit")
            OSQLTrans.UpdateStatement("ALTER TABLE Product ADD prodIsActive bit")
            OSQLTrans.UpdateStatement("ALTER TABLE Tax ADD taxIsActive bit")
            OSQLTrans.UpdateStatement("ALTER TABLE Customer ADD cusIsActive bit")
            OSQLTrans.UpdateStatement("ALTER TABLE Team ADD tIsActive bit")

            ' Dropping LicensedTo discards any stored licence row before the table is recreated
            ' with more columns.
            OSQLTrans.UpdateStatement("DROP TABLE LicensedTo")
            OSQLTrans.UpdateStatement("CREATE TABLE [LicensedTo](  [licID] [int] IDENTITY(1,1), [licName] [varchar](255), [licContactPerson] [varchar](255), [licAddress] [varchar](255), [licTelephone] [varchar](255), [licEmail] [varchar](255), [licwebsite] [varchar](255), [licMobile] [varchar](255), [licRegistrationDate] [datetime], [licNotes] [varchar](255))")
            OSQLTrans.UpdateStatement("ALTER TABLE LicensedTo ADD PRIMARY KEY (licID)")

            OSQLTrans.UpdateStatement("CREATE TABLE [Registration](  [regID] [int] IDENTITY(1,1), [regDate] [DateTime], [regTypeID] [int], [regtext][Varchar](255))")
            OSQLTrans.UpdateStatement("ALTER TABLE Registration ADD PRIMARY KEY (regID)")

            ' Both settings tables are new, with IDENTITY(1,1), so the six parents inserted
            ' without IDs below get sspID 1 to 6 in order. The child rows refer to those six IDs
            ' directly.
            OSQLTrans.UpdateStatement("CREATE TABLE [SystemSettingsParent]([sspID] [numeric](18, 0) IDENTITY(1,1),[sspName][varchar](255))")
            OSQLTrans.UpdateStatement("ALTER TABLE SystemSettingsParent ADD PRIMARY KEY (sspID)")

            OSQLTrans.UpdateStatement("CREATE TABLE [SystemSettingsChild]([sscID] [numeric](18, 0) IDENTITY(1,1),[sspID] [numeric](18, 0) NULL,[sscText1] [varchar](255),[sscText2] [varchar](255),[sscText3] [varchar](255),[sscText4] [varchar](255),[sscText5] [varchar](255),[sscText6] [varchar](255),[sscText7] [varchar](255),[sscText8] [varchar](255),[sscText9] [varchar](255),[sscText10] [varchar](255),[sscNumber1] [numeric](18, 2),[sscNumber2] [numeric](18, 2),[sscNumber3] [numeric](18, 2),[sscNumber4] [numeric](18, 2),[sscNumber5] [numeric](18, 2),[sscNumber6] [numeric](18, 2),[sscNumber7] [numeric](18, 2),[sscNumber8] [numeric](18, 2),[sscNumber9] [numeric](18, 2),[sscNumber10] [numeric](18, 2),[sscDate1] [datetime],[sscDate2] [datetime],[sscDate3] [datetime],[sscDate4] [datetime],[sscDate5] [datetime],[sscDate6] [datetime],[sscDate7] [datetime],[sscDate8] [datetime],[sscDate9] [datetime],[sscDate10] [datetime],[sscYesNo1] [bit],[sscYesNo2] [bit],[sscYesNo3] [bit],[sscYesNo4] [bit],[sscYesNo5] [bit],[sscYesNo6] [bit],[sscYesNo7] [bit],[sscYesNo8] [bit],[sscYesNo9] [bit],[sscYesNo10] [bit])")
            OSQLTrans.UpdateStatement("ALTER TABLE SystemSettingsChild ADD PRIMARY KEY (sscID)")

            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsParent(sspName) VALUES('DMS')")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsParent(sspName) VALUES('Attachment')")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsParent(sspName) VALUES('Attachment(S)')")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsParent(sspName) VALUES('Link')")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsParent(sspName) VALUES('Backup')")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsParent(sspName) VALUES('SMS')")


            ' Only parent 1's child gets flag values (1, 0, 0); the other five children hold just
            ' their sspID.
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsChild(sspID,sscYesNo1,sscYesNo2,sscYesNo3) VALUES(1,1,0,0)")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsChild(sspID) VALUES(2)")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsChild(sspID) VALUES(3)")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsChild(sspID) VALUES(4)")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsChild(sspID) VALUES(5)")
            OSQLTrans.UpdateStatement("INSERT INTO SystemSettingsChild(sspID) VALUES(6)")

            ' enqPaymentRemark is widened to 255 here and to 1000 by step 8.
            OSQLTrans.UpdateStatement("ALTER TABLE Enquiry ALTER COLUMN enqPaymentRemark VARCHAR(255)")

            '*******************************************************************************************
            OSQLTrans.UpdateStatement("DROP Table Tax")

            ' Dropping and recreating Tax discards all existing tax rows. The new table has
            ' taxAmount defaulting to 0 inline and its own TaxIsActive column.
            OSQLTrans.UpdateStatement("CREATE TABLE Tax (taxID numeric IDENTITY," &
                                "taxName VARCHAR(25)," &
                                "taxPercentage numeric(18,2)," &
                                "taxAmount numeric(18,2) DEFAULT 0," &
                                "taxAddDeduct bit," &
                                "AuditUserID VARCHAR(10)," &
                                "AuditCreatedDate datetime," &
                                "AuditModifiedDate datetime," &
                                "TaxIsActive bit)")
            ' A tab character separates the table name from ADD; SQL Server treats it as ordinary
            ' whitespace.
            OSQLTrans.UpdateStatement("ALTER TABLE Tax " & vbTab & "ADD PRIMARY KEY (taxID)")
            ' taxPercentage gets its default through a separately named constraint rather than
            ' inline like taxAmount.
            OSQLTrans.UpdateStatement("ALTER TABLE Tax ADD CONSTRAINT [DF__Tax__taxPercenta] DEFAULT 0 FOR taxPercentage")
            '*******************************************************************************************

            OSQLTrans.UpdateStatement("Update Employee Set empIsActive = " + ClsValueParser.BooleanValue(True))
            ' These back-fills mark every existing row active, including employees set by the
            ' statement just before.
            OSQLTrans.UpdateStatement("Update usrChild Set usrcIsActive = " + ClsValueParser.BooleanValue(True))
            OSQLTrans.UpdateStatement("Update Product Set prodIsActive = " + ClsValueParser.BooleanValue(True))
            OSQLTrans.UpdateStatement("Update Customer Set cusIsActive = " + ClsValueParser.BooleanValue(True))
            OSQLTrans.UpdateStatement("Update Team Set tIsActive = " + ClsValueParser.BooleanValue(True))

            'Replacing form id 11 by 39
            OSQLTrans.UpdateStatement("UPDATE ProfileRights SET modID = 39 WHERE modID = 11 ")

            ' The version row is written last, after the ProfileRights move, inside the same
            ' transaction.
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 5 & ",'" & Format(CDate(DateApplied), "yyyy-MM-dd") & "','" & Desciption & "')"
            OSQLTrans.UpdateStatement(Strsql)

            OSQLTrans.CommitTransaction()
            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")

        Catch ex As Exception
            OSQLTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 6 renames module 15, adds module 63 with full profile 1 rights, and adds a session ID
    ''' column to Employee.
    ''' </summary>
    Private Sub wf_DataVersion6()
        Dim OSQLTrans As New clsDataStore.Access.Transaction, Desciption As String = "2012 Changes", DateApplied As String = "24/May/2012"
        Dim Strsql As String

        Try
            OSQLTrans.BeginTransaction()

            ' Modules stays in identity-insert mode across the rename and the insert; only the
            ' insert writes an explicit modID.
            OSQLTrans.UpdateStatement("set identity_insert Modules on")
            Strsql = "UPDATE Modules SET modname ='My - Quotation' WHERE modid = 15"
            OSQLTrans.UpdateStatement(Strsql)
            OSQLTrans.InsertStatement("INSERT INTO Modules (modID,modname,modIsActive) VALUES (63,'Force Logout',1)")
            OSQLTrans.UpdateStatement("set identity_insert Modules off")
            ' The rights row for module 63 is inserted after identity-insert is switched off,
            ' since ProfileRights takes no explicit identity value here.
            OSQLTrans.InsertStatement("INSERT INTO ProfileRights (modID,profID,prCanAdd,prCanEdit,prCanDelete,prCanView,prCanPrint,prCanCancel,prCanExport) VALUES (63, 1, 1, 1, 1, 1, 1, 1, 1)")
            ' usrSessionID is added as a nullable varchar(20) with no default, so existing
            ' employees start with NULL.
            OSQLTrans.UpdateStatement("ALTER TABLE Employee ADD usrSessionID varchar(20)")
            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 6 & ",'" & Format(CDate(DateApplied), "yyyy-MM-dd") & "','" & Desciption & "')"
            OSQLTrans.UpdateStatement(Strsql)

            OSQLTrans.CommitTransaction()
            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")

        Catch ex As Exception
            OSQLTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Step 7 changes QuotationTax.qtaxPercentage to NUMERIC(18,2), replacing its server-named
    ''' default with one named con_qtax_1.
    ''' </summary>
    Private Sub wf_DataVersion7()
        Dim OSQLTrans As New clsDataStore.Access.Transaction, Desciption As String = "2014 Changes", DateApplied As String = "24/Feb/2015"
        Dim Strsql As String
        Dim defaultconstraint As String
        Try
            OSQLTrans.BeginTransaction()

            ' This lookup matches the default constraint through OBJECT_NAME and COL_NAME instead
            ' of joins, giving the same kind of single name that wf_GetConstrainName returns.
            Strsql = "SELECT NAME AS DEFAULT_CONSTRAINT_NAME " &
                    "FROM SYS.DEFAULT_CONSTRAINTS " &
                    "WHERE OBJECT_NAME(PARENT_OBJECT_ID)='quotationtax' AND COL_NAME" &
                    " (PARENT_OBJECT_ID, PARENT_COLUMN_ID)='qtaxPercentage'"
            defaultconstraint = OSQLTrans.GetSingleValue(Strsql)
            ' The looked-up name is appended without brackets, so the DROP works only for names
            ' that are valid bare identifiers.
            Strsql = "ALTER TABLE QuotationTax DROP CONSTRAINT " & defaultconstraint
            OSQLTrans.UpdateStatement(Strsql)
            ' The type change can run only after the dependent default is gone.
            OSQLTrans.UpdateStatement("ALTER TABLE quotationtax ALTER COLUMN qtaxPercentage NUMERIC(18,2)")
            ' The replacement default gets the fixed name con_qtax_1, so it can be addressed by
            ' name without another lookup.
            OSQLTrans.UpdateStatement("ALTER TABLE quotationtax ADD CONSTRAINT con_qtax_1 DEFAULT 0 FOR qtaxPercentage")

            Strsql = "INSERT INTO DataVersion(davID,davDate,davDescription) VALUES (" & 7 & ",'" & Format(CDate(DateApplied), "yyyy-MM-dd") & "','" & Desciption & "')"
            OSQLTrans.UpdateStatement(Strsql)

            OSQLTrans.CommitTransaction()

            MsgBox("Database Migrated!", vbInformation + vbOKOnly, "SalesTracker")
        Catch ex As Exception
            OSQLTrans.RollbackTransaction()
            Throw ex
        End Try
    End Sub
End Module
