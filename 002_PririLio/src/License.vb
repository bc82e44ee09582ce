Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Public Class License
    ''' <summary>
    ''' Selects the local store kind and holds an edbtype value. A value of 1 (Access) makes
    ''' GetHDDSerialNo read a disk volume serial. Any other value makes it build a token from the
    ''' SQL server name and database id.
    ''' </summary>
    Dim iw_dbtype As Integer

    ''' <summary>
    ''' Kinds of local store accepted by the constructor and the Dbtype property. The numeric values
    ''' are also compared directly, as GetHDDSerialNo tests for 1.
    ''' </summary>
    Public Enum edbtype As Integer
        Access = 1
        Sql = 2
    End Enum

    ''' <summary>
    ''' Row types of the local Registration table, stored in regTypeID. Register, UpdateLocalDB and
    ''' UpdateOnlyLocalDB each write exactly one row per value, 1 through 25. LoadValues maps rows
    ''' back to fields by this number, so renumbering an entry makes existing rows load into the
    ''' wrong field. The DummyN entries receive encrypted random text of lengths 11 to 20 and are
    ''' skipped on load.
    ''' </summary>
    Private Enum eregistertype As Integer
        Checksum = 1
        Dummy1 = 2
        proID = 3
        Dummy2 = 4
        cusID = 5
        Dummy3 = 6
        ProductName = 7
        Edition = 8
        Dummy4 = 9
        Version = 10
        LicenseType = 11
        NoofUser = 12
        ExpiryDate = 13
        Dummy5 = 14
        MaxDate = 15
        Status = 16
        Dummy6 = 17
        HDDSerialNoServer = 18
        Dummy7 = 19
        NextVerificationDate = 20
        LastVerificationDate = 21
        Dummy8 = 22
        updID = 23
        Dummy9 = 24
        Dummy10 = 25
    End Enum

    Private Enum edateformat As Integer
        ddMMyyyy = 1
        ddMMyy = 2
        yyyyMMdd = 3
        yyMMdd = 4
        ddMMMyy = 5
        ddMMMyyyy = 6
    End Enum


    ''' <summary>
    ''' Connection settings for the remote license database. Only the constructor fills them, and
    ''' every server-side query in the class builds its data store from these four values.
    ''' </summary>
    Private sw_serverdbname As String = "", sw_servername As String = "", sw_serverlogin As String = "", sw_serverpassword As String = ""
    Private ow_randomno As New Random
    ''' <summary>
    ''' TripleDES key and IV shared by Encrypt and Decrypt. Every regtext value in the local
    ''' Registration table depends on them, so rows written under different bytes can no longer be
    ''' read back correctly, and the checksum test then fails.
    ''' </summary>
    Private Shared key() As Byte = System.Text.Encoding.ASCII.GetBytes("KEY_PLACEHOLDER_24_BYTES")

    Private Shared iv() As Byte = System.Text.Encoding.ASCII.GetBytes("IV_PH_08")

    ''' <summary>
    ''' Local database connection settings, set by the constructor and the public Db* properties.
    ''' Each local read and write copies them into a new clsDataStore.
    ''' </summary>
    Private sw_dbname, sw_dbserver, sw_dblogin, sw_dbpassword As String
    ''' <summary>
    ''' Stored checksum as text. It holds the total from wf_CalculateCheckSum, written encrypted as
    ''' the Checksum row.
    ''' </summary>
    Private sw_CheckSum As String

    ''' <summary>
    ''' License state mirrored from the server Product row and from the local Registration rows. The
    ''' fields summed in wf_CalculateCheckSum must not change without rewriting the stored checksum,
    ''' because IsValidCheckSum recomputes the sum from these in-memory values.
    ''' </summary>
    Private sw_ProID As String = ""
    Private sw_CustomerName As String = "", sw_CusID As String = "", sw_ContactPerson As String = "", sw_Address As String = ""
    Private sw_Telephone As String = "", sw_Mobile As String = "", sw_Email As String = "", sw_Website As String = ""
    Private sw_Productname As String = "", sw_ProductEdition As String = "", sw_ProductVersion As String = "", sw_LicensneType As String = ""
    ''' <summary>
    ''' Date fields hold yyyy/MM/dd text when they come from UpdateLocalDB. An empty string means no
    ''' date; Encrypt stores it as four random characters, and Decrypt turns those back into "".
    ''' </summary>
    Private lw_NoOfUsers As Long = 0, sw_ExpiryDate As String = "", sw_OldProductCode As String = "", sw_Notes As String = "", sw_Maxdate As String = ""


    Private sw_Status As String = "", sw_HDDSerialNo As String = ""
    Private sw_LastVerificationdate As String = "", sw_NextVerificationdate As String = ""
    Private bw_FlushOldDetails As Boolean = False
    Private sw_SurrenderKey As String = ""
    Private sw_UpdID As String = ""
    ''' <summary>
    ''' Registration date as text. Register sets it from the server date, while LoadValues and
    ''' UpdateLocalDB read it from the database. UpdateLocalDB and UpdateOnlyLocalDB pass it through
    ''' CDate, so it must hold a parseable date before they run.
    ''' </summary>
    Private sw_Registrationdate As String


    ''' <summary>
    ''' Set this before any call that touches the local database, since each such method copies it
    ''' into a fresh clsDataStore.
    ''' </summary>
    Public Property Dbtype() As edbtype

        Get

            Return iw_dbtype

        End Get


        Set(ByVal Value As edbtype)

            iw_dbtype = Value

        End Set

    End Property


    Public Property Dbname() As String

        Get

            Return sw_dbname

        End Get


        Set(ByVal Value As String)

            sw_dbname = Value

        End Set

    End Property


    Public Property DbServer() As String

        Get

            Return sw_dbserver

        End Get


        Set(ByVal Value As String)

            sw_dbserver = Value

        End Set

    End Property


    Public Property Dblogin() As String

        Get

            Return sw_dblogin

        End Get


        Set(ByVal Value As String)

            sw_dblogin = Value

        End Set

    End Property


    Public Property Dbpassword() As String

        Get

            Return sw_dbpassword

        End Get


        Set(ByVal Value As String)

            sw_dbpassword = Value

        End Set

    End Property


    ''**Private - Use IsValid method to check validity of License
    Private Property CheckSum() As String

        Get

            Return sw_CheckSum

        End Get


        Set(ByVal Value As String)

            sw_CheckSum = Value

        End Set

    End Property


    ''' <summary>
    ''' Server-assigned product id as text. Server queries convert it with CLng, so it must be
    ''' numeric before IsValid, NeedsUpdate or the surrender methods contact the server.
    ''' </summary>
    Public Property ProID() As String

        Get

            Return sw_ProID

        End Get


        Set(ByVal Value As String)

            sw_ProID = Value

        End Set

    End Property


    Public Property Customername() As String

        Get

            Return sw_CustomerName

        End Get


        Set(ByVal Value As String)

            sw_CustomerName = Value

        End Set

    End Property


    Public Property CusID() As String

        Get

            Return sw_CusID

        End Get


        Set(ByVal Value As String)

            sw_CusID = Value

        End Set

    End Property


    Public Property ContactPerson() As String

        Get

            Return sw_ContactPerson

        End Get


        Set(ByVal Value As String)

            sw_ContactPerson = Value

        End Set

    End Property


    Public Property Address() As String

        Get

            Return sw_Address

        End Get


        Set(ByVal Value As String)

            sw_Address = Value

        End Set

    End Property


    Public Property Telephone() As String

        Get

            Return sw_Telephone

        End Get


        Set(ByVal Value As String)

            sw_Telephone = Value

        End Set

    End Property


    Public Property Mobile() As String

        Get

            Return sw_Mobile

        End Get


        Set(ByVal Value As String)

            sw_Mobile = Value

        End Set

    End Property


    Public Property Email() As String

        Get

            Return sw_Email

        End Get


        Set(ByVal Value As String)

            sw_Email = Value

        End Set

    End Property


    Public Property Website() As String

        Get

            Return sw_Website

        End Get


        Set(ByVal Value As String)

            sw_Website = Value

        End Set

    End Property


    Public Property Productname() As String

        Get

            Return sw_Productname

        End Get


        Set(ByVal Value As String)

            sw_Productname = Value

        End Set

    End Property


    Public Property ProductEdition() As String

        Get

            Return sw_ProductEdition

        End Get


        Set(ByVal Value As String)

            sw_ProductEdition = Value

        End Set

    End Property


    Public Property ProductVersion() As String

        Get

            Return sw_ProductVersion

        End Get


        Set(ByVal Value As String)

            sw_ProductVersion = Value

        End Set

    End Property



    Public Property LicenseType() As String

        Get

            Return sw_LicensneType

        End Get


        Set(ByVal Value As String)

            sw_LicensneType = Value

        End Set

    End Property


    ''' <summary>
    ''' Licensed user count. wf_CalculateCheckSum adds the character codes of its decimal text, so
    ''' 25 contributes 50 + 53 = 103.
    ''' </summary>
    Public Property NoOfUsers() As Long

        Get

            Return lw_NoOfUsers

        End Get


        Set(ByVal Value As Long)

            lw_NoOfUsers = Value

        End Set

    End Property


    ''' <summary>
    ''' Expiry date as text. GetExpiryDays reads the encrypted ExpiryDate row rather than this
    ''' field, and an empty stored value counts as zero days left.
    ''' </summary>
    Public Property ExpiryDate() As String

        Get

            Return sw_ExpiryDate

        End Get


        Set(ByVal Value As String)

            sw_ExpiryDate = Value

        End Set

    End Property


    Public Property OldProductCode() As String

        Get

            Return sw_OldProductCode

        End Get


        Set(ByVal Value As String)

            sw_OldProductCode = Value

        End Set

    End Property


    Public Property Notes() As String

        Get

            Return sw_Notes

        End Get


        Set(ByVal Value As String)

            sw_Notes = Value

        End Set

    End Property


    Public Property MaxDate() As String

        Get

            Return sw_Maxdate

        End Get


        Set(ByVal Value As String)

            sw_Maxdate = Value

        End Set

    End Property


    ''' <summary>
    ''' Status text such as Active, Blocked, Surrendered, Expired or Approval Pending. IsValid, the
    ''' Is* predicates and the checksum all use it by exact string, so spelling and case matter.
    ''' </summary>
    Public Property Status() As String

        Get

            Return sw_Status

        End Get


        Set(ByVal Value As String)

            sw_Status = Value

        End Set

    End Property


    ''' <summary>
    ''' Machine token the license is bound to. IsValid compares it with a fresh GetHDDSerialNo
    ''' result; it is set only by Register, LoadValues, UpdateLocalDB and the revoke methods.
    ''' </summary>
    Private Property HDDSerialNo() As String

        Get

            Return sw_HDDSerialNo

        End Get


        Set(ByVal Value As String)

            sw_HDDSerialNo = Value

        End Set

    End Property


    Public Property LastVerificationdate() As String

        Get

            Return sw_LastVerificationdate

        End Get


        Set(ByVal Value As String)

            sw_LastVerificationdate = Value

        End Set

    End Property


    Public Property NextVerificationdate() As String

        Get

            Return sw_NextVerificationdate

        End Get


        Set(ByVal Value As String)

            sw_NextVerificationdate = Value

        End Set

    End Property


    ''**Private - Use IsValid method to check validity of License
    Private Property FlushOldDetails() As String

        Get

            Return bw_FlushOldDetails

        End Get


        Set(ByVal Value As String)

            bw_FlushOldDetails = Value

        End Set

    End Property


    ''' <summary>
    ''' Holds the key built by SetSurrenderKey. SurrenderKeyNow returns it, or "" when the surrender
    ''' fails.
    ''' </summary>
    Private Property SurrenderKey() As String

        Get

            Return sw_SurrenderKey

        End Get


        Set(ByVal Value As String)

            sw_SurrenderKey = Value

        End Set

    End Property


    ''' <summary>
    ''' Latest NewUpdate id as text. It is written to the updID row, compared by NeedsUpdate and
    ''' included in the checksum.
    ''' </summary>
    Private Property UpdID() As String

        Get

            Return sw_UpdID

        End Get


        Set(ByVal Value As String)

            sw_UpdID = Value

        End Set

    End Property


    ''' <summary>
    ''' Read-only to callers because only Register, LoadValues and UpdateLocalDB assign it.
    ''' </summary>
    Public ReadOnly Property Registrationdate() As String

        Get

            Return sw_Registrationdate

        End Get

    End Property


    'Check Validity of License
    'Returns - Boolean
    Public Function IsValid() As [Boolean]

        ' Starts False so every early Return reports an invalid license. Only reaching the end
        ' sets True.
        Dim bl_Valid As Boolean = False

        Try


            ' The online steps run only when the web probe answers. Offline, only the checksum,
            ' machine and expiry tests apply.
            Dim bl_NetConnected As [Boolean] = IsInternetConnected()

            'If Internet connected then check Server Block Status

            If bl_NetConnected Then
                ' Server lookups need the license server itself to accept a connection, not just
                ' the web probe to succeed.
                If wf_IsDBServerConnected() Then

                    ' A key already blocked locally skips the server lookup. Otherwise a block
                    ' found on the server is copied down through UpdateStatus, which rewrites the
                    ' local rows.
                    If sw_Status <> "Blocked" Then
                        If GetServerStatus() = "Blocked" Then
                            Me.UpdateStatus("Blocked", "Key blocked from client side - Key was blocked on Server")
                            Return bl_Valid
                        End If
                    End If

                    'This will check for hacking the productcode in the table registration
                    If Not IsValidProductID() Then
                        ' IsValidProductID is False when the stored id has no Product row on the
                        ' server. While the status is Approval Pending it is not checked and
                        ' counts as valid.
                        Me.UpdateStatus("Blocked", "Key blocked from client side - Invalid Product ID")
                        Return bl_Valid
                    End If

                End If
            End If


            'Check for Invalid Check Sum
            If Not IsValidCheckSum() Then
                ' This test runs offline too. Edited local Registration rows, or in-memory fields
                ' that no longer add up to the stored total, block the key.
                Me.UpdateStatus("Blocked", "Key blocked from client side - Invalid Check sum")
                Return bl_Valid
            End If

            ' Connectivity is probed again here instead of reusing bl_NetConnected, so the two
            ' online sections can see different results.
            If IsInternetConnected() Then
                If wf_IsDBServerConnected() Then

                    ''**Check for Surrender
                    If GetServerStatus() <> "Surrendered" Then
                        ' A key marked Surrendered, on the server or locally, skips the machine
                        ' binding test.
                        If sw_Status <> "Surrendered" Then

                            'Check for HDD Serial No mismatch
                            If GetHDDSerialNo() <> HDDSerialNo Then
                                ' The machine token is recomputed and compared with the one saved
                                ' at registration. Moving the local database to another drive or
                                ' server changes the token and blocks the key.
                                Me.UpdateStatus("Blocked", "Key blocked from client side - Invalid Key")
                                Return bl_Valid
                            End If
                        End If
                    End If
                End If
            Else
                'Check for HDD Serial No mismatch
                If Not sw_Status = "Surrendered" Then
                    ' Offline, only the local status decides whether the machine binding is
                    ' checked.
                    If GetHDDSerialNo() <> HDDSerialNo Then
                        Me.UpdateStatus("Blocked", "Key blocked from client side - Invalid Key")
                        Return bl_Valid
                    End If
                End If
            End If

            'Check Expiry Date
            If Me.IsExpired() And Not (sw_Status = "Expired") Then

                ' Only these license types move to Expired; other types keep their status past the
                ' expiry date. Expiry does not make the result False: after the status is set, the
                ' method still returns True.
                Select Case sw_LicensneType

                    Case "Online", "Subscribe", "On-Premise", "Trial", "Dealer Copy"
                        Me.UpdateStatus("Expired", "Key Expired")

                End Select

            End If

            bl_Valid = True

            Return bl_Valid

        Catch ex As Exception

            ' Errors from the probes and helpers reach the caller. The Blocked paths above return
            ' False instead of throwing.
            Throw ex

        End Try

    End Function


    Private Function IsValidProductID() As Boolean

        ' Counts Product rows on the license server for the stored id. Any count above zero means
        ' the id is known there.
        Dim odsData As New clsDataStore(), lw_counter As Long
        Dim bl_val As Boolean = True

        Try

            odsData.Dbtype = clsDataStore.edbtype.Sql
            odsData.DbServer = sw_servername
            odsData.Dbname = sw_serverdbname
            odsData.Dblogin = sw_serverlogin
            odsData.Dbpassword = sw_serverpassword

            ' Registrations still waiting for approval are not checked and keep the default True.
            If sw_Status <> "Approval Pending" Then

                odsData.BeginTransaction()

                ' CLng fails on a non-numeric id, which sends control to the Catch.
                lw_counter = odsData.GetSingleValue("SELECT COUNT(1) FROM Product WHERE proID=" & CLng(sw_ProID))

                odsData.CommitTransaction()

                If lw_counter > 0 Then bl_val = True Else bl_val = False

            End If

            Return bl_val

        Catch ex As Exception

            ' After the message, the function ends without an explicit Return, so its result is
            ' False and IsValid blocks the key.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License -  IsValidProductID()")
            odsData.RollbackTransaction()

        Finally

            odsData = Nothing

        End Try

    End Function


    Private Function GetServerStatus() As String

        ' Reads proStatus for the stored id from the server. Callers compare the result with
        ' Blocked or Surrendered.
        Dim odsData As New clsDataStore, ls_status As String = ""
        Dim bl_val As Boolean = True

        Try

            odsData.Dbtype = clsDataStore.edbtype.Sql
            odsData.DbServer = sw_servername
            odsData.Dbname = sw_serverdbname
            odsData.Dblogin = sw_serverlogin
            odsData.Dbpassword = sw_serverpassword
            odsData.BeginTransaction()
            ls_status = odsData.GetSingleValue("SELECT proStatus FROM Product WHERE proID=" & CLng(sw_ProID))
            odsData.CommitTransaction()

            Return ls_status

        Catch ex As Exception

            ' After an error the result is Nothing, which compares unequal to both Blocked and
            ' Surrendered in the callers' tests.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License -  GetServerStatus()")

            odsData.RollbackTransaction()

        Finally

            odsData = Nothing

        End Try

    End Function

    Public Function IsRegistered() As Boolean

        ' The local database counts as registered when LicensedTo and Registration together hold
        ' at least one row. Rows in only one of the two tables still count.
        Dim odsData As New clsDataStore, ll_count As Integer

        Try

            odsData.Dbtype = iw_dbtype
            odsData.DbServer = sw_dbserver
            odsData.Dbname = sw_dbname
            odsData.Dblogin = sw_dblogin
            odsData.Dbpassword = sw_dbpassword

            'Valid Key
            ' This case will work for first registration as well as updates
            odsData.BeginTransaction()

            ll_count = odsData.GetSingleValue("SELECT COUNT(1) FROM LicensedTo")
            ' Example: one LicensedTo row plus 25 Registration rows gives 26, so True. An empty
            ' database gives 0, so False.
            ll_count = ll_count + odsData.GetSingleValue("SELECT COUNT(1) FROM Registration")

            odsData.CommitTransaction()

            If ll_count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            ' After the rollback and message, the result defaults to False.
            odsData.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - IsRegistered")

        Finally

            odsData = Nothing

        End Try

    End Function

    Private Function IsValidCheckSum() As Boolean

        ' Decrypts the stored Checksum row and compares it with a fresh total of the in-memory
        ' fields. LoadValues, or a method that sets every summed field, must run first.
        Dim odsData As New clsDataStore, lw_CheckSum As Long

        Try

            odsData.Dbtype = iw_dbtype
            odsData.DbServer = sw_dbserver
            odsData.Dbname = sw_dbname
            odsData.Dblogin = sw_dblogin
            odsData.Dbpassword = sw_dbpassword

            'Valid Key
            ' This case will work for first registration as well as updates
            odsData.BeginTransaction()
            ' An unreadable row decrypts to "", and converting that to Long throws, so control
            ' goes to the Catch.
            lw_CheckSum = Decrypt(odsData.GetSingleValue("SELECT regtext FROM Registration WHERE regTypeID=" & eregistertype.Checksum))

            odsData.CommitTransaction()

            If lw_CheckSum = wf_CalculateCheckSum() Then
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            odsData.RollbackTransaction()
            ' Errors show a message and leave the default False result.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - IsRegistered")

        Finally
            odsData = Nothing

        End Try

    End Function


    ''' <summary>
    ''' Creates a new license on the server and writes its mirror into the local database. rotpID
    ''' comes from VerifyROTP; the OTP row is then tied to the new product, and because VerifyROTP
    ''' only accepts rows whose proID is 0, the same OTP cannot pass again. Customer, product,
    ''' edition, version, type and user count must be set beforehand.
    ''' </summary>
    Public Sub Register(ByVal rotpID As Long)

        Dim odsLocal As New clsDataStore, odsServer As New clsDataStore
        Dim ls_ProID As String = "", ls_ProductKey As String = ""
        Dim ls_cusID As String = ""
        Dim ls_MaxDateKey As String = "", ls_ExpiryDateKey As String = ""
        Dim ls_ProductNameKey As String = "", ls_EditionKey As String = "", ls_VersionKey As String = "", ls_LicTypeKey As String = ""
        Dim ls_NoofUserKey As String = ""

        'Checking Internet connectivity
        If IsInternetConnected() = False Then

            ' Raised before the Try, so the caller receives the error and nothing is written.
            Err.Raise(9144, , "Unable to Connect." & vbCrLf & "Please check your internet connection and try again")
            Exit Sub

        End If

        Try

            ' Decoy values of lengths 11 to 20, one per Dummy row, so each registration writes
            ' different filler around the real values.
            ls_ProductKey = GetRandomText(11)
            ls_ProID = GetRandomText(12)
            ls_cusID = GetRandomText(13)

            ls_ProductNameKey = GetRandomText(14)
            ls_EditionKey = GetRandomText(15)
            ls_VersionKey = GetRandomText(16)
            ls_LicTypeKey = GetRandomText(17)
            ls_NoofUserKey = GetRandomText(18)
            ls_ExpiryDateKey = GetRandomText(19)

            ls_MaxDateKey = GetRandomText(20)
            odsServer.Dbtype = clsDataStore.edbtype.Sql
            odsServer.DbServer = sw_servername
            odsServer.Dbname = sw_serverdbname
            odsServer.Dblogin = sw_serverlogin
            odsServer.Dbpassword = sw_serverpassword

            odsServer.BeginTransaction()

            ' The server's date, not the client's, becomes the registration date in both
            ' databases.
            Dim ls_RegDate As String = Format(odsServer.GetServerDate(), "yyyy/MM/dd")


            ' These fields are set before the checksum is computed, because the checksum covers
            ' the status, machine token, customer id and update id.
            Me.sw_HDDSerialNo = Me.GetHDDSerialNo()
            Me.sw_Status = "Approval Pending"
            ' Integer zero assigned to a string field becomes "0". That text is what the cusID and
            ' updID rows and the checksum then contain.
            Me.sw_CusID = 0
            Me.sw_ExpiryDate = ""
            Me.sw_Registrationdate = ls_RegDate
            Me.sw_UpdID = 0


            ' The value returned by InsertStatement becomes the product id. It must be set before
            ' the OTP update and the checksum, since both use it.
            sw_ProID = odsServer.InsertStatement("INSERT INTO Product(proRegistrationDate,proName,cusID,proContactPerson,proAddress,proTelephone,proEmail, proWebsite,proMobile,proNotes,proProductName,proEdition,proVersion,proLicenseType,proNoofUser,proHDDSerialNoServer, proOldProductCode,prostatus) VALUES ('" & ls_RegDate & "','" & SqlText(Me.sw_CustomerName) & "',0,'" & SqlText(Me.sw_ContactPerson) & "','" & SqlText(Me.sw_Address) & "','" & SqlText(Me.sw_Telephone) & "','" & SqlText(Me.sw_Email) & "','" & SqlText(Me.sw_Website) & "','" & SqlText(Me.sw_Mobile) & "','" & SqlText(Me.sw_Notes) & "','" & SqlText(Me.sw_Productname) & "','" & SqlText(Me.sw_ProductEdition) & "','" & SqlText(Me.sw_ProductVersion) & "','" & SqlText(Me.sw_LicensneType) & "'," & Me.lw_NoOfUsers & ",'" & SqlText(Me.sw_HDDSerialNo) & "','" & SqlText(Me.sw_OldProductCode) & "','" & Me.sw_Status & "')")


            ''**Update the OTP table with proID
            odsServer.UpdateStatement("UPDATE OTPRegistration SET proID=" & CLng(Me.sw_ProID) & " WHERE rotpID=" & rotpID)

            ' Computed only after sw_ProID is known, so the stored total matches what
            ' IsValidCheckSum later recomputes.
            sw_CheckSum = Me.wf_CalculateCheckSum()

            odsLocal.Dbtype = iw_dbtype
            odsLocal.DbServer = sw_dbserver
            odsLocal.Dbname = sw_dbname
            odsLocal.Dblogin = sw_dblogin
            odsLocal.Dbpassword = sw_dbpassword
            odsLocal.BeginTransaction()


            ' Local writes use a separate store with its own transaction, while the server
            ' transaction stays open until all local inserts have run.
            odsLocal.InsertStatement("INSERT INTO Licensedto(licName,licContactPerson,licAddress,licTelephone,licEmail,licWebsite,licMobile,licRegistrationDate,licNotes) " & _
                " VALUES ('" & SqlText(Me.sw_CustomerName) & "','" & SqlText(Me.sw_ContactPerson) & _
                 "','" & SqlText(Me.sw_Address) & "','" & SqlText(Me.sw_Telephone) & "','" & SqlText(Me.sw_Email) & "','" & SqlText(Me.sw_Website) & _
                 "','" & SqlText(Me.sw_Mobile) & "','" & Me.sw_Registrationdate & "','" & SqlText(Me.sw_Notes) & "')")


            ' One row per eregistertype value, 25 in all, each holding Encrypt output. Real values
            ' and decoys are interleaved by type number.
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Checksum & ",'" & Encrypt(Me.sw_CheckSum) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy1 & ",'" & Encrypt(ls_ProductKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.proID & ",'" & Encrypt(Me.sw_ProID) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy2 & ",'" & Encrypt(ls_ProID) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.cusID & ",'" & Encrypt(Me.sw_CusID) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy3 & ",'" & Encrypt(ls_cusID) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.ProductName & ",'" & Me.Encrypt(Me.sw_Productname) & "')")

            ' ok -local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Edition & ",'" & Me.Encrypt(Me.sw_ProductEdition) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy4 & ",'" & Encrypt(ls_ProductNameKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Version & ",'" & Me.Encrypt(Me.sw_ProductVersion) & "')")

            'ok-Local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.LicenseType & ",'" & Me.Encrypt(Me.sw_LicensneType) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.NoofUser & ",'" & Me.Encrypt(Me.lw_NoOfUsers) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.ExpiryDate & ",'" & Me.Encrypt(Me.sw_ExpiryDate) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy5 & ",'" & Encrypt(ls_EditionKey) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.MaxDate & ",'" & Encrypt(sw_Maxdate) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Status & ",'" & Encrypt(sw_Status) & "')")

            'ok local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy6 & ",'" & Encrypt(ls_VersionKey) & "')")


            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.HDDSerialNoServer & ",'" & Encrypt(sw_HDDSerialNo) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy7 & ",'" & Encrypt(ls_LicTypeKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.NextVerificationDate & ",'" & Encrypt(sw_NextVerificationdate) & "')")

            ' Fill Last Verification
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.LastVerificationDate & ",'" & Encrypt(Me.sw_LastVerificationdate) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy8 & ",'" & Encrypt(ls_NoofUserKey) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.updID & ",'" & Encrypt(sw_UpdID) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy9 & ",'" & Encrypt(ls_ExpiryDateKey) & "')")
            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy10 & ",'" & Encrypt(ls_MaxDateKey) & "')")

            odsServer.CommitTransaction()
            odsLocal.CommitTransaction()

        Catch ex As Exception

            odsLocal.RollbackTransaction()
            odsServer.RollbackTransaction()

            Throw ex

        Finally
            ' The Finally block runs on success and on failure, so the notification is attempted
            ' either way. SendSMS discards its own errors.
            odsServer = Nothing
            odsLocal = Nothing
            'Send SMS
            SendSMS()

        End Try

    End Sub

    ''**Call this method to load values from database already registered
    Public Sub LoadValues()

        ' Fills the in-memory license fields from the local database. IsValid,
        ' wf_CalculateCheckSum and the status predicates depend on it having run.
        Dim odsData As New clsDataStore, odtData As DataTable, odtReg As DataTable, odrData As DataRow

        Try

            odsData.Dbtype = iw_dbtype
            odsData.DbServer = sw_dbserver
            odsData.Dbname = sw_dbname
            odsData.Dblogin = sw_dblogin
            odsData.Dbpassword = sw_dbpassword

            odsData.BeginTransaction()

            odtData = odsData.FillStatement("SELECT licName,licContactPerson,licAddress,licTelephone,licEmail,licWebsite,licMobile,licregistrationdate,licNotes FROM LicensedTo")

            ' With no LicensedTo row, nothing is read and all fields keep their current values.
            If odtData.Rows.Count > 0 Then

                ' Only the first LicensedTo row is used. A DBNull column makes the string
                ' assignment throw, which ends in the Catch.
                sw_CustomerName = odtData.Rows(0).Item("licname")
                sw_Address = odtData.Rows(0).Item("licAddress")
                sw_ContactPerson = odtData.Rows(0).Item("licContactPerson")
                sw_Telephone = odtData.Rows(0).Item("licTelephone")
                sw_Email = odtData.Rows(0).Item("licEmail")
                sw_Website = odtData.Rows(0).Item("licwebsite")
                sw_Mobile = odtData.Rows(0).Item("licMobile")
                sw_Notes = odtData.Rows(0).Item("licNotes")
                sw_Registrationdate = odtData.Rows(0).Item("licregistrationdate")

                odtReg = odsData.FillStatement("SELECT regtypeid,regtext FROM Registration")

                ' Rows are matched by type number. Dummy types have no Case and are skipped, and
                ' if a type appears twice the later row wins.
                For Each odrData In odtReg.Rows

                    Select Case odrData.Item("regtypeid")

                        Case eregistertype.Checksum
                            sw_CheckSum = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.proID
                            sw_ProID = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.cusID
                            sw_CusID = Decrypt(odrData.Item("regtext"))


                        Case eregistertype.ProductName
                            sw_Productname = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.Edition
                            sw_ProductEdition = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.Version
                            sw_ProductVersion = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.LicenseType
                            sw_LicensneType = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.NoofUser
                            ' The decrypted text is converted to Long. A "0" row gives 0, while an
                            ' empty result throws.
                            lw_NoOfUsers = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.ExpiryDate
                            ' Stored text is never empty, because Encrypt pads even "" to four
                            ' characters. The test therefore passes, and Decrypt maps that padding
                            ' back to "".
                            If odrData.Item("regtext") <> "" Then
                                sw_ExpiryDate = Decrypt(odrData.Item("regtext"))
                            End If
                        Case eregistertype.MaxDate
                            If odrData.Item("regtext") <> "" Then
                                sw_Maxdate = Decrypt(odrData.Item("regtext"))
                            End If
                        Case eregistertype.Status
                            sw_Status = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.HDDSerialNoServer
                            sw_HDDSerialNo = Decrypt(odrData.Item("regtext"))
                        Case eregistertype.NextVerificationDate
                            If odrData.Item("regtext") <> "" Then
                                sw_NextVerificationdate = Decrypt(odrData.Item("regtext"))
                            End If
                        Case eregistertype.LastVerificationDate
                            If odrData.Item("regtext") <> "" Then
                                sw_LastVerificationdate = Decrypt(odrData.Item("regtext"))
                            End If


                        Case eregistertype.updID
                            sw_UpdID = Decrypt(odrData.Item("regtext"))
                    End Select
                Next

            End If
            odsData.CommitTransaction()

        Catch ex As Exception

            ' On error, fields already read keep their new values and the rest keep their old
            ' ones.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - LoadValues")
            odsData.RollbackTransaction()

        Finally

            odsData = Nothing
            odtData = Nothing
            odrData = Nothing

        End Try

    End Sub

    Public Function NeedsUpdate() As Boolean

        ' Compares the highest NewUpdate id for this product on the server with the updID stored
        ' locally; any difference means an update is due. Example: server 5 and local "3" give
        ' True. A product with no NewUpdate rows gives 0, which matches the "0" written by
        ' Register.
        Dim li_LocalUpdate As Long, li_ServerUpdate As Long
        Dim odsLocal As New clsDataStore, odsServer As New clsDataStore

        Try

            ' Offline, the result is always False.
            If IsInternetConnected() Then

                odsServer.Dbtype = clsDataStore.edbtype.Sql
                odsServer.DbServer = sw_servername
                odsServer.Dbname = sw_serverdbname
                odsServer.Dblogin = sw_serverlogin
                odsServer.Dbpassword = sw_serverpassword

                odsServer.BeginTransaction()
                li_ServerUpdate = odsServer.GetSingleValue("SELECT isnull(max(updid),0) FROM newupdate WHERE proid=" & CLng(Me.sw_ProID))
                odsServer.CommitTransaction()

                odsLocal.Dbtype = iw_dbtype
                odsLocal.DbServer = sw_dbserver
                odsLocal.Dbname = sw_dbname
                odsLocal.Dblogin = sw_dblogin
                odsLocal.Dbpassword = sw_dbpassword

                odsLocal.BeginTransaction()
                ' The decrypted text is converted to Long for the comparison. Unreadable text
                ' throws, and the function then returns the default False after the message.
                li_LocalUpdate = Decrypt(odsLocal.GetSingleValue("SELECT regtext FROM Registration WHERE regTypeID=" & eregistertype.updID))
                odsLocal.CommitTransaction()

                If li_ServerUpdate = li_LocalUpdate Then

                    Return False

                Else

                    Return True

                End If

            Else

                Return False

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - NeedsUpdate")
            odsLocal.RollbackTransaction()
            odsServer.RollbackTransaction()

        Finally

            odsLocal = Nothing
            odsServer = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Pulls the server Product row and the latest update id, then rewrites the local LicensedTo
    ''' row and replaces all Registration rows with freshly encrypted values and new decoys. It also
    ''' stamps the verification dates on both sides. UpdateStatus, SurrenderKeyNow and
    ''' RevokeSurrenderKey call it after changing the server.
    ''' </summary>
    Public Sub UpdateLocalDB()

        Dim odsLocal As New clsDataStore, odsServer As New clsDataStore, odtProduct As DataTable
        Dim ls_ProductKey As String = ""
        Dim ls_cusID As String = ""
        Dim ls_ProductNameKey As String = ""
        Dim ls_EditionKey As String = ""
        Dim ls_VersionKey As String = ""
        Dim ls_LicTypeKey As String = ""
        Dim ls_NoofUserKey As String = ""

        Dim ls_ExpiryDateKey As String = ""
        Dim ls_MaxDateKey As String = ""
        Dim ls_ProID As String = ""

        Try
            ls_ProductKey = GetRandomText(11)
            ls_ProID = GetRandomText(12)
            ls_cusID = GetRandomText(13)

            ls_ProductNameKey = GetRandomText(14)
            ls_EditionKey = GetRandomText(15)
            ls_VersionKey = GetRandomText(16)
            ls_LicTypeKey = GetRandomText(17)
            ls_NoofUserKey = GetRandomText(18)
            ls_ExpiryDateKey = GetRandomText(19)

            ls_MaxDateKey = GetRandomText(20)

            odsServer.Dbtype = clsDataStore.edbtype.Sql
            odsServer.DbServer = sw_servername
            odsServer.Dbname = sw_serverdbname
            odsServer.Dblogin = sw_serverlogin
            odsServer.Dbpassword = sw_serverpassword

            odsServer.BeginTransaction()

            ' Server date formatted as yyyy/MM/dd. It serves as regDate and LastVerificationDate,
            ' and as the base for NextVerificationDate.
            Dim ls_RegDate As String = Format(odsServer.GetServerDate(), "yyyy/MM/dd")


            odtProduct = odsServer.FillStatement("SELECT proID,proRegistrationDate,CusID,proName,proContactPerson,proAddress,proTelephone,proEmail, proWebsite,proMobile,proNotes,proProductName,proEdition,proVersion,proLicenseType,proNoofUser,proExpiryDate,proMaxDate,proStatus,proHDDSerialNoServer FROM Product WHERE proID=" & CLng(Me.sw_ProID))

            ' Zero when the product has no NewUpdate rows. The value is stored as text and
            ' included in the checksum.
            Me.sw_UpdID = odsServer.GetSingleValue("SELECT isnull(max(updid),0) FROM NewUpdate WHERE proid=" & CLng(Me.sw_ProID))


            odsServer.CommitTransaction()

            ' If the product row is missing, the fields keep their current values, but the local
            ' rows are still rewritten from them.
            If odtProduct.Rows.Count > 0 Then
                Me.sw_CustomerName = odtProduct.Rows(0).Item("proName")
                Me.sw_Registrationdate = odtProduct.Rows(0).Item("proRegistrationDate")
                Me.sw_CusID = odtProduct.Rows(0).Item("CusID")
                Me.sw_ContactPerson = odtProduct.Rows(0).Item("proContactPerson")
                Me.sw_Address = odtProduct.Rows(0).Item("proAddress")
                Me.sw_Telephone = odtProduct.Rows(0).Item("proTelephone")
                Me.sw_Email = odtProduct.Rows(0).Item("proEmail")
                Me.sw_Website = odtProduct.Rows(0).Item("proWebsite")
                Me.sw_Mobile = odtProduct.Rows(0).Item("proMobile")
                Me.sw_Notes = odtProduct.Rows(0).Item("proNotes")
                Me.sw_Productname = odtProduct.Rows(0).Item("proProductName")
                Me.sw_ProductEdition = odtProduct.Rows(0).Item("proEdition")
                Me.sw_ProductVersion = odtProduct.Rows(0).Item("proVersion")
                Me.sw_LicensneType = odtProduct.Rows(0).Item("proLicenseType")
                Me.lw_NoOfUsers = odtProduct.Rows(0).Item("proNoofUser")

                ' proMaxDate and proExpiryDate are copied only when they hold dates. A null leaves
                ' the previous value in place.
                If IsDate(odtProduct.Rows(0).Item("proMaxDate")) Then
                    Me.sw_Maxdate = Format(odtProduct.Rows(0).Item("proMaxDate"), "yyyy/MM/dd")
                End If

                If IsDate(odtProduct.Rows(0).Item("proExpiryDate")) Then
                    Me.sw_ExpiryDate = Format(odtProduct.Rows(0).Item("proExpiryDate"), "yyyy/MM/dd")
                End If

                Me.sw_Status = odtProduct.Rows(0).Item("proStatus")
                Me.sw_HDDSerialNo = odtProduct.Rows(0).Item("proHDDSerialNoServer")
                ' The next verification falls 90 days after the server date read above.
                Me.sw_NextVerificationdate = Format(DateAdd(DateInterval.Day, 90, CDate(ls_RegDate)), "yyyy/MM/dd")

                Me.sw_LastVerificationdate = ls_RegDate

            End If

            'set local database parameters and update the local database
            odsLocal.Dbtype = iw_dbtype
            odsLocal.DbServer = sw_dbserver
            odsLocal.Dbname = sw_dbname
            odsLocal.Dblogin = sw_dblogin
            odsLocal.Dbpassword = sw_dbpassword


            ' Computed after every field above is refreshed, so the stored total matches what
            ' IsValidCheckSum will recompute.
            Me.sw_CheckSum = Me.wf_CalculateCheckSum()

            odsLocal.BeginTransaction()

            ' The UPDATE has no WHERE clause, so every LicensedTo row receives these values; with
            ' the single row Register inserts, that is just that row.
            odsLocal.UpdateStatement("UPDATE LicensedTo SET licName='" & SqlText(Me.sw_CustomerName) & _
                    "',licContactPerson='" & SqlText(Me.sw_ContactPerson) & "',licAddress = '" & SqlText(Me.sw_Address) & _
                    "',licTelephone ='" & SqlText(Me.sw_Telephone) & "',licEmail='" & SqlText(Me.sw_Email) & _
                    "',licWebsite ='" & SqlText(Me.sw_Website) & "',licMobile='" & SqlText(Me.sw_Mobile) & _
                     "',licRegistrationDate='" & Format(CDate(Me.sw_Registrationdate), "yyyy/MM/dd") & "',licNotes ='" & SqlText(Me.sw_Notes) & "'")


            'Change the Registration table according
            odsLocal.DeleteStatement("DELETE FROM Registration")
            ' All old rows were deleted first, so the table ends with exactly one row per type,
            ' each with new random padding.
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Checksum & ",'" & Encrypt(Me.sw_CheckSum) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy1 & ",'" & Encrypt(ls_ProductKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.proID & ",'" & Encrypt(Me.sw_ProID) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy2 & ",'" & Encrypt(ls_ProID) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.cusID & ",'" & Encrypt(Me.sw_CusID) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy3 & ",'" & Encrypt(ls_cusID) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.ProductName & ",'" & Me.Encrypt(Me.sw_Productname) & "')")

            ' ok -local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Edition & ",'" & Me.Encrypt(Me.sw_ProductEdition) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy4 & ",'" & Encrypt(ls_ProductNameKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Version & ",'" & Me.Encrypt(Me.sw_ProductVersion) & "')")

            'ok-Local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.LicenseType & ",'" & Me.Encrypt(Me.sw_LicensneType) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.NoofUser & ",'" & Me.Encrypt(Me.lw_NoOfUsers) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.ExpiryDate & ",'" & Me.Encrypt(Me.sw_ExpiryDate) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy5 & ",'" & Encrypt(ls_EditionKey) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.MaxDate & ",'" & Encrypt(sw_Maxdate) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Status & ",'" & Encrypt(sw_Status) & "')")

            'ok local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy6 & ",'" & Encrypt(ls_VersionKey) & "')")


            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.HDDSerialNoServer & ",'" & Encrypt(Me.sw_HDDSerialNo) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy7 & ",'" & Encrypt(ls_LicTypeKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.NextVerificationDate & ",'" & Me.Encrypt(Me.sw_NextVerificationdate) & "')")

            ' Fill Last Verification
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.LastVerificationDate & ",'" & Me.Encrypt(Me.sw_LastVerificationdate) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy8 & ",'" & Encrypt(ls_NoofUserKey) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.updID & ",'" & Me.Encrypt(Me.sw_UpdID) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy9 & ",'" & Encrypt(ls_ExpiryDateKey) & "')")
            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy10 & ",'" & Encrypt(ls_MaxDateKey) & "')")

            ' A second server transaction records the verification dates and stamps the NewUpdate
            ' row whose id was read above.
            odsServer.BeginTransaction()
            odsServer.UpdateStatement("UPDATE Product SET proNextVerificationDate='" & Me.sw_NextVerificationdate & "',proLastVerificationDate='" & Me.sw_LastVerificationdate & "' WHERE proID=" & CLng(Me.sw_ProID))
            odsServer.UpdateStatement("UPDATE NEWUPDATE SET updupdatedon='" & ls_RegDate & "' WHERE updid=" & sw_UpdID)

            ' The server commits before the local store. If any earlier step failed, the Catch
            ' rolls both back.
            odsServer.CommitTransaction()
            odsLocal.CommitTransaction()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - UpdateLocalDB")
            odsLocal.RollbackTransaction()
            odsServer.RollbackTransaction()

        Finally
            odsLocal = Nothing
            odsServer = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Offline counterpart of UpdateLocalDB. It rewrites the local LicensedTo and Registration rows
    ''' from the in-memory fields alone, with a new checksum and new decoys. This lets a status set
    ''' by UpdateStatus survive a later LoadValues and still pass the checksum test.
    ''' </summary>
    Private Sub UpdateOnlyLocalDB()

        Dim odsLocal As New clsDataStore
        Dim ls_ProductKey As String = ""
        Dim ls_cusID As String = ""
        Dim ls_ProductNameKey As String = ""
        Dim ls_EditionKey As String = ""
        Dim ls_VersionKey As String = ""
        Dim ls_LicTypeKey As String = ""
        Dim ls_NoofUserKey As String = ""

        Dim ls_ExpiryDateKey As String = ""
        Dim ls_MaxDateKey As String = ""
        Dim ls_ProID As String = ""

        Try
            ls_ProductKey = GetRandomText(11)
            ls_ProID = GetRandomText(12)
            ls_cusID = GetRandomText(13)

            ls_ProductNameKey = GetRandomText(14)
            ls_EditionKey = GetRandomText(15)
            ls_VersionKey = GetRandomText(16)
            ls_LicTypeKey = GetRandomText(17)
            ls_NoofUserKey = GetRandomText(18)
            ls_ExpiryDateKey = GetRandomText(19)

            ls_MaxDateKey = GetRandomText(20)

            'set local database parameters and update the local database
            odsLocal.Dbtype = iw_dbtype
            odsLocal.DbServer = sw_dbserver
            odsLocal.Dbname = sw_dbname
            odsLocal.Dblogin = sw_dblogin
            odsLocal.Dbpassword = sw_dbpassword

            ' The checksum is taken from the current fields, including any status UpdateStatus has
            ' just set.
            Me.sw_CheckSum = Me.wf_CalculateCheckSum()

            odsLocal.BeginTransaction()

            ' regDate here comes from the local store's own date, since the server is not
            ' contacted.
            Dim ls_RegDate As String = odsLocal.GetServerDate()

            odsLocal.UpdateStatement("UPDATE LicensedTo SET licName='" & SqlText(Me.sw_CustomerName) & _
                    "',licContactPerson='" & SqlText(Me.sw_ContactPerson) & "',licAddress = '" & SqlText(Me.sw_Address) & _
                    "',licTelephone ='" & SqlText(Me.sw_Telephone) & "',licEmail='" & SqlText(Me.sw_Email) & _
                    "',licWebsite ='" & SqlText(Me.sw_Website) & "',licMobile='" & SqlText(Me.sw_Mobile) & _
                     "',licRegistrationDate='" & Format(CDate(Me.sw_Registrationdate), "yyyy/MM/dd") & "',licNotes ='" & SqlText(Me.sw_Notes) & "'")


            'Change the Registration table according

            odsLocal.DeleteStatement("DELETE FROM Registration")
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Checksum & ",'" & Encrypt(Me.sw_CheckSum) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy1 & ",'" & Encrypt(ls_ProductKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.proID & ",'" & Encrypt(Me.sw_ProID) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy2 & ",'" & Encrypt(ls_ProID) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.cusID & ",'" & Encrypt(Me.sw_CusID) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy3 & ",'" & Encrypt(ls_cusID) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.ProductName & ",'" & Me.Encrypt(Me.sw_Productname) & "')")

            ' ok -local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Edition & ",'" & Me.Encrypt(Me.sw_ProductEdition) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy4 & ",'" & Encrypt(ls_ProductNameKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Version & ",'" & Me.Encrypt(Me.sw_ProductVersion) & "')")

            'ok-Local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.LicenseType & ",'" & Me.Encrypt(Me.sw_LicensneType) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.NoofUser & ",'" & Me.Encrypt(Me.lw_NoOfUsers) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.ExpiryDate & ",'" & Me.Encrypt(Me.sw_ExpiryDate) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy5 & ",'" & Encrypt(ls_EditionKey) & "')")


            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.MaxDate & ",'" & Encrypt(sw_Maxdate) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Status & ",'" & Encrypt(sw_Status) & "')")

            'ok local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy6 & ",'" & Encrypt(ls_VersionKey) & "')")


            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.HDDSerialNoServer & ",'" & Encrypt(Me.sw_HDDSerialNo) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy7 & ",'" & Encrypt(ls_LicTypeKey) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.NextVerificationDate & ",'" & Me.Encrypt(Me.sw_NextVerificationdate) & "')")

            ' Fill Last Verification
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.LastVerificationDate & ",'" & Me.Encrypt(Me.sw_LastVerificationdate) & "')")

            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy8 & ",'" & Encrypt(ls_NoofUserKey) & "')")

            'ok-local
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.updID & ",'" & Me.Encrypt(Me.sw_UpdID) & "')")

            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy9 & ",'" & Encrypt(ls_ExpiryDateKey) & "')")
            'ok
            odsLocal.InsertStatement("INSERT INTO Registration(regDate,regTypeID,regtext) VALUES ('" & ls_RegDate & "'," & eregistertype.Dummy10 & ",'" & Encrypt(ls_MaxDateKey) & "')")

            odsLocal.CommitTransaction()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - UpdateOnlyLocalDB")
            odsLocal.RollbackTransaction()

        Finally
            odsLocal = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Expired means strictly fewer than zero days left, so a license with 0 days left is still
    ''' current. An empty license type is never expired.
    ''' </summary>
    Public Function IsExpired() As Boolean

        Try

            'if no expiry date found then valid
            If Me.sw_LicensneType = "" Then Return False

            If GetExpiryDays() < 0 Then Return True

            Return False

        Catch ex As Exception

            Throw ex

        End Try

    End Function


    ''' <summary>
    ''' Days from the local database server's date to the decrypted expiry date. Returns 0 when
    ''' there is no license type, while approval is pending, or when no expiry is stored. Example:
    ''' an expiry 10 days after the server date gives 10; one 3 days before gives -3, which
    ''' IsExpired treats as expired.
    ''' </summary>
    Public Function GetExpiryDays() As Long

        Dim odsLocal As New clsDataStore, ldt_Server As DateTime, lw_daysLeft As Long = 0
        Dim ls_ExpiryDate As String

        Try

            If Me.sw_LicensneType = "" Then
                Return lw_daysLeft
            End If

            'Set Local DB values
            odsLocal.Dbtype = iw_dbtype
            odsLocal.DbServer = sw_dbserver
            odsLocal.Dbname = sw_dbname
            odsLocal.Dblogin = sw_dblogin
            odsLocal.Dbpassword = sw_dbpassword


            ' While approval is pending, the stored expiry is not read and the result stays 0.
            If Me.sw_Status <> "Approval Pending" Then

                odsLocal.BeginTransaction()
                ldt_Server = odsLocal.GetServerDate()
                ls_ExpiryDate = Decrypt(odsLocal.GetSingleValue("SELECT  regtext FROM Registration WHERE regTypeID=" & eregistertype.ExpiryDate))
                odsLocal.CommitTransaction()
                'fetching expiry Days
                If Not ls_ExpiryDate = "" Then

                    ' DateDiff by day counts calendar-day boundaries, so the server's time of day
                    ' does not change the count.
                    lw_daysLeft = DateDiff(DateInterval.Day, ldt_Server, CDate(ls_ExpiryDate))

                End If

            End If

            Return lw_daysLeft

        Catch ex As Exception

            ' On error, the message is shown and the result defaults to 0, which IsExpired reads
            ' as not expired.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License -  GetExpiryDays")
            odsLocal.RollbackTransaction()

        Finally

            odsLocal = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Same calculation as GetExpiryDays, but with the license server's date and the Product row's
    ''' proExpiryDate. SurrenderKeyNow uses it, so the server's expiry decides whether a surrender
    ''' may proceed.
    ''' </summary>
    Private Function GetExpiryDays_Server() As Long
        Dim odsServer As New clsDataStore, ldt_Server As DateTime, lw_daysLeft As Long = 0
        Dim ls_ExpiryDate As String


        Try

            If Me.sw_LicensneType = "" Then
                Return lw_daysLeft
            End If

            'Set Server DB Values
            odsServer.Dbtype = clsDataStore.edbtype.Sql
            odsServer.DbServer = sw_servername
            odsServer.Dbname = sw_serverdbname
            odsServer.Dblogin = sw_serverlogin
            odsServer.Dbpassword = sw_serverpassword
            If Me.sw_Status <> "Approval Pending" Then

                odsServer.BeginTransaction()
                ldt_Server = odsServer.GetServerDate()
                ls_ExpiryDate = odsServer.GetSingleValue("SELECT proExpiryDate FROM Product WHERE proID=" & CLng(Me.sw_ProID))
                odsServer.CommitTransaction()
                'fetching expiry Days
                If Not ls_ExpiryDate = "" Then

                    lw_daysLeft = DateDiff(DateInterval.Day, ldt_Server, CDate(ls_ExpiryDate))

                End If

            End If

            Return lw_daysLeft

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License -  GetExpiryDays_Server()")
            odsServer.RollbackTransaction()

        Finally

            odsServer = Nothing

        End Try

    End Function


    ''' <summary>
    ''' Builds five groups of 5, 5, 4, 5 and 5 random characters joined by hyphens, which makes 28
    ''' characters in all.
    ''' </summary>
    Private Sub SetSurrenderKey()

        Try

            Me.sw_SurrenderKey = GetRandomText(5) & "-" & GetRandomText(5) & "-" & GetRandomText(4) & "-" & GetRandomText(5) & "-" & GetRandomText(5)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - SetSurrenderKey()")

        End Try

    End Sub


    ''' <summary>
    ''' Releases the license from this machine. The server status becomes Surrendered and the key is
    ''' saved there, then the local copy is refreshed. The returned key is what RevokeSurrenderKey
    ''' later needs; an empty string means no surrender took place.
    ''' </summary>
    Public Function SurrenderKeyNow() As String

        Dim odsServer As New clsDataStore, ls_SurrenderStatus As String = "", ls_CurrentDate As String

        'If no data connection and online connection then
        If Not IsInternetConnected() Then
            Err.Raise(9144, , "Unable to Connect." & vbCrLf & "Please check your internet connection and try again")
            Exit Function
        End If

        ' Raised before the Try, so the caller receives the error. The server's expiry is used
        ' here, not the local one.
        If Me.GetExpiryDays_Server() < 0 Then

            Err.Raise(1, , "Product License Expired")
            Exit Function

        End If
        Try
            Me.SetSurrenderKey()
            odsServer.Dbtype = clsDataStore.edbtype.Sql
            odsServer.DbServer = sw_servername
            odsServer.Dbname = sw_serverdbname
            odsServer.Dblogin = sw_serverlogin
            odsServer.Dbpassword = sw_serverpassword
            odsServer.BeginTransaction()

            ls_SurrenderStatus = odsServer.GetSingleValue("SELECT proStatus FROM Product WHERE Proid=" & CLng(Me.sw_ProID))
            ' Only an Active product can be surrendered. This Err.Raise is caught by the method's
            ' own Catch, which shows the message, rolls back and clears the key, so the caller
            ' gets "" rather than an error.
            If ls_SurrenderStatus <> "Active" Then

                Me.sw_SurrenderKey = ""
                Err.Raise(1, , "Unable to Surrender,Product license is " & ls_SurrenderStatus)

                Exit Try

            End If

            ls_CurrentDate = Format(odsServer.GetServerDate(), "yyyy/MM/dd")
            Me.sw_Status = "Surrendered"

            ' The key holds only letters, digits and hyphens, so it goes into the statement
            ' without SqlText.
            odsServer.UpdateStatement("UPDATE Product set prosurrenderkey='" & Me.sw_SurrenderKey & "',proStatus='" & Me.sw_Status & "' WHERE Proid=" & CLng(Me.sw_ProID))

            odsServer.InsertStatement("INSERT INTO NewUpdate(updDate,proID,updNotes,updUpdatedOn) VALUES ('" & ls_CurrentDate & "'," & CLng(Me.sw_ProID) & ",'Key Surrendered By Client','" & ls_CurrentDate & "')")

            odsServer.CommitTransaction()
            ' Runs after the server commit, so the local rows pick up the Surrendered status.
            Me.UpdateLocalDB()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - UpdateSurrenderKey()")
            odsServer.RollbackTransaction()
            Me.sw_SurrenderKey = ""

        Finally
            odsServer = Nothing

        End Try

        Return Me.sw_SurrenderKey

    End Function


    ''' <summary>
    ''' Reactivates a surrendered license on the current machine when Key matches the stored
    ''' surrender key. The server gets this machine's token, an empty key and Active status, and
    ''' then the local rows are refreshed. Returns False for an empty key, a mismatch or a caught
    ''' error.
    ''' </summary>
    Public Function RevokeSurrenderKey(ByVal Key As String) As [Boolean]
        Dim odsServer As New clsDataStore, odsLocal As New clsDataStore, ls_SurrenderStatus As String
        Dim ls_CurrentDate As String, ls_SurrenderKey As String

        ' An empty key is rejected before any network access.
        If Key = "" Then Return False

        'If no data connection and online connection then
        If Not IsInternetConnected() Then

            Err.Raise(9144, , "Unable to Connect." & vbCrLf & "Please check your internet connection and try again")
            Return False

        End If

        Try

            odsServer.Dbtype = clsDataStore.edbtype.Sql
            odsServer.DbServer = sw_servername
            odsServer.Dbname = sw_serverdbname
            odsServer.Dblogin = sw_serverlogin
            odsServer.Dbpassword = sw_serverpassword

            ' The token is read before the server work, so the UPDATE binds the license to the
            ' machine running this call.
            Me.sw_HDDSerialNo = Me.GetHDDSerialNo()
            odsServer.BeginTransaction()
            ls_SurrenderStatus = odsServer.GetSingleValue("SELECT proStatus FROM product WHERE Proid=" & CLng(Me.sw_ProID))
            ' Only Surrendered products can be revoked. The Err.Raise is caught by this method's
            ' Catch, so the caller sees a message and False.
            If ls_SurrenderStatus <> "Surrendered" Then

                odsServer.RollbackTransaction()
                Err.Raise(9145, , "Surrender key failed,Product license status is " & ls_SurrenderStatus)

                Return False
            End If

            ls_CurrentDate = Format(odsServer.GetServerDate(), "yyyy/MM/dd")
            Me.sw_Status = "Active"

            ls_SurrenderKey = odsServer.GetSingleValue("SELECT proSurrenderKey FROM Product WHERE proid=" & CLng(Me.sw_ProID))

            ' The typed key must equal the stored one exactly; on a match, the server row is
            ' rebound and reactivated in one transaction.
            If ls_SurrenderKey = Key Then
                odsServer.UpdateStatement("UPDATE Product SET proHDDSerialNoServer='" & SqlText(Me.sw_HDDSerialNo) & "',prosurrenderkey='',proStatus='" & Me.sw_Status & "' WHERE Proid=" & CLng(Me.sw_ProID))
                odsServer.InsertStatement("INSERT INTO NewUpdate(updDate,proID,updNotes,updUpdatedOn) VALUES ('" & ls_CurrentDate & "'," & CLng(Me.sw_ProID) & ",'Key revoked by client','" & ls_CurrentDate & "')")
                odsServer.CommitTransaction()

                ' The refresh runs after the commit, so the local status, token and checksum match
                ' the server.
                Me.UpdateLocalDB()

                Return True

            Else

                Return False

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - RevokeSurrenderKey()")
            odsServer.RollbackTransaction()

        Finally

            odsServer = Nothing

        End Try

    End Function
    ''' <summary>
    ''' Clears the product's user activation key on the server when Key matches it, and logs the
    ''' change in NewUpdate. The local database is not touched. Returns False for an empty key, a
    ''' mismatch or a caught error.
    ''' </summary>
    Public Function RevokeUserActivationKey(ByVal Key As String) As [Boolean]
        Dim odsServer As New clsDataStore, odsLocal As New clsDataStore
        Dim ls_CurrentDate As String, ls_UserActivationKey As String

        If Key = "" Then Return False

        'If no data connection and online connection then
        If Not IsInternetConnected() Then

            Err.Raise(9144, , "Unable to Connect." & vbCrLf & "Please check your internet connection and try again")
            Return False

        End If

        Try

            odsServer.Dbtype = clsDataStore.edbtype.Sql
            odsServer.DbServer = sw_servername
            odsServer.Dbname = sw_serverdbname
            odsServer.Dblogin = sw_serverlogin
            odsServer.Dbpassword = sw_serverpassword

            Me.sw_HDDSerialNo = Me.GetHDDSerialNo()
            odsServer.BeginTransaction()

            ls_CurrentDate = Format(odsServer.GetServerDate(), "yyyy/MM/dd")

            ' ISNULL turns a missing key into "" on the server. Because an empty Key was rejected
            ' above, a product with no key never matches.
            ls_UserActivationKey = odsServer.GetSingleValue("SELECT ISNULL(proUserActivationKey,'') FROM Product WHERE proid=" & CLng(Me.sw_ProID))

            If ls_UserActivationKey = Key Then

                odsServer.UpdateStatement("UPDATE Product SET proUserActivationKey='' WHERE Proid=" & CLng(Me.sw_ProID))
                odsServer.InsertStatement("INSERT INTO NewUpdate(updDate,proID,updNotes,updUpdatedOn) VALUES ('" & ls_CurrentDate & "'," & CLng(Me.sw_ProID) & ",'User Activation Key Revoked By Client','" & ls_CurrentDate & "')")
                odsServer.CommitTransaction()

                Return True

            Else

                Return False

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - RevokeUserActivationKey()")
            odsServer.RollbackTransaction()

        Finally

            odsServer = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Checks only the in-memory status, so the result reflects the last LoadValues or status
    ''' change, not the server.
    ''' </summary>
    Public Function IsSurrendered() As Boolean
        If Me.sw_Status = "Surrendered" Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function IsBlocked() As Boolean
        If Me.sw_Status = "Blocked" Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function IsActive() As Boolean
        If Me.sw_Status = "Active" Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function IsApprovalPending() As Boolean
        If Me.sw_Status = "Approval Pending" Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' The local connection settings are kept only when INIPath is one of the two recognised access
    ''' values, and each selects its own license-server database and credentials. Any other value,
    ''' including the default empty string, raises error 911, so construction fails.
    ''' </summary>
    Public Sub New(ByVal Servername As String, ByVal dbName As String, ByVal dbLoginid As String, ByVal dbPassword As String, ByVal dbType As edbtype, Optional ByVal INIPath As String = "")

        If INIPath = "<TEST_ACCESS_CODE>" Then
            'Load using Local Data
            'Update to server database

            Me.sw_dbserver = Servername
            Me.sw_dbname = dbName
            Me.sw_dblogin = dbLoginid
            Me.sw_dbpassword = dbPassword

            Me.iw_dbtype = dbType
            sw_serverdbname = "GalbetiaLicense_Test" : sw_servername = "db.license-server.example" : sw_serverlogin = "license_test_user" : sw_serverpassword = "<SERVER_PASSWORD>"

        ElseIf INIPath = "<LICENSE_ACCESS_CODE>" Then
            'Load using Local Data
            'Update to server database

            Me.sw_dbserver = Servername
            Me.sw_dbname = dbName
            Me.sw_dblogin = dbLoginid
            Me.sw_dbpassword = dbPassword

            Me.iw_dbtype = dbType
            sw_serverdbname = "Galbetia_License_0004" : sw_servername = "db.license-server.example" : sw_serverlogin = "license_user_0004" : sw_serverpassword = "<SERVER_PASSWORD>"

        Else

            Err.Raise(911, , "Object cannot be loaded,Registration failed")

            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Each position is a digit or an uppercase letter with equal chance. Because GetSecureRandom
    ''' excludes its upper bound, digits range over 0 to 8 and letters over codes 65 to 89, A to Y.
    ''' Decoy rows, Encrypt padding, surrender keys and session ids all come from here.
    ''' </summary>
    Private Function GetRandomText(ByVal length As Long) As String


        'Declares
        Dim sb_codes As New System.Text.StringBuilder
        Dim i, li_decide As Integer

        For i = 0 To length - 1

            li_decide = GetSecureRandom(0, 2)

            If li_decide = 0 Then
                sb_codes.Append(GetSecureRandom(0, 9))
            Else
                sb_codes.Append(Chr(GetSecureRandom(65, 90)))
            End If
        Next

        'Resets the seeds
        Randomize()
        Return sb_codes.ToString()

    End Function

    ''' <summary>
    ''' Returns a value from minValue up to but not including maxValue. Four random bytes from the
    ''' system generator form an unsigned 32-bit number, which is reduced modulo the range width.
    ''' Example: (65, 90) has width 25, giving 65 to 89. Equal bounds give a width of zero and a
    ''' division-by-zero error.
    ''' </summary>
    Private Function GetSecureRandom(ByVal minValue As Integer, ByVal maxValue As Integer) As Integer

        Dim lb_bytes(3) As Byte

        Using lo_rng As RandomNumberGenerator = RandomNumberGenerator.Create()
            lo_rng.GetBytes(lb_bytes)
        End Using

        Return minValue + CInt(BitConverter.ToUInt32(lb_bytes, 0) Mod CUInt(maxValue - minValue))

    End Function

    ''' <summary>
    ''' Doubles each single quote so the text fits inside a quoted SQL literal; for example, it's
    ''' becomes it''s. Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String

        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")

    End Function

    ''' <summary>
    ''' Produces the machine token the license is bound to. For an Access store, it is the volume
    ''' serial of the drive holding the database file, in hex. For other stores, it is the SQL
    ''' server name and database id joined by a hyphen.
    ''' </summary>
    Private Function GetHDDSerialNo() As String

        Dim ls_HDDSrNo As String = ""
        Dim odsLocal As New clsDataStore
        Dim diskid As Object
        'Run time binding-early and late binding
        Dim v
        Dim Test
        Dim CheckDrive As String
        Dim ls_dbname As String, ls_servername As String

        Try

            If iw_dbtype = 1 Then

                CheckDrive = sw_dbname

                v = CreateObject("Scripting.FileSystemObject")
                If CheckDrive <> "" Then
                    ' The drive comes from sw_dbname, which holds a file path in the Access case.
                    diskid = v.GetDrive(v.GetDriveName(CheckDrive))
                    Test = diskid
                    If Test.IsReady Then
                        ' Math.Abs makes a negative serial positive before Hex; a serial of -1234
                        ' gives 4D2.
                        ls_HDDSrNo = Hex(Math.Abs(Test.SerialNumber))
                    Else
                        ' A drive that is not ready yields the text "-1", which never equals a hex
                        ' serial, so IsValid then finds a mismatch.
                        ls_HDDSrNo = -1
                    End If
                    Test = Nothing
                End If
                diskid = Nothing
                v = Nothing
            Else
                ''*Get Server name and DB id
                ''*Combine both to one token
                ls_servername = "" : ls_dbname = ""

                odsLocal.Dbtype = iw_dbtype
                odsLocal.DbServer = sw_dbserver
                odsLocal.Dbname = sw_dbname
                odsLocal.Dblogin = sw_dblogin
                odsLocal.Dbpassword = sw_dbpassword
                odsLocal.BeginTransaction()
                ls_servername = odsLocal.GetSingleValue("SELECT @@Servername")
                ls_dbname = odsLocal.GetSingleValue("SELECT DB_ID()")
                odsLocal.CommitTransaction()
                ' Example: a database id of 7 gives a token ending in -7. Moving the database to
                ' another server changes the token.
                ls_HDDSrNo = ls_servername & "-" & ls_dbname

            End If

            Return ls_HDDSrNo


        Catch ex As Exception

            ' The error reaches the caller after the rollback; IsValid passes it on to its own
            ' caller in turn.
            odsLocal.RollbackTransaction()
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Encrypts text with TripleDES under the shared key and IV, and prefixes four random
    ''' characters, so the same value stored twice gives different text. Empty input skips
    ''' encryption and returns only the four-character padding, which Decrypt maps back to "".
    ''' </summary>
    Private Function Encrypt(ByVal encrypttext As String) As String

        If encrypttext = "" Then
            Return Me.GetRandomText(4)
        End If

        Dim objUTF8 As New System.Text.UTF8Encoding()
        Dim objDESCrypto As TripleDESCryptoServiceProvider
        Dim objMemStream As MemoryStream
        Dim objCryptStream As CryptoStream
        Dim byInputText(), byOutput() As Byte
        Dim objDESEncrypter As ICryptoTransform


        byInputText = objUTF8.GetBytes(encrypttext)
        objDESCrypto = New TripleDESCryptoServiceProvider()
        objDESEncrypter = objDESCrypto.CreateEncryptor(key, iv)
        objMemStream = New MemoryStream()
        objCryptStream = New CryptoStream(objMemStream, objDESEncrypter, CryptoStreamMode.Write)
        objCryptStream.Write(byInputText, 0, byInputText.Length)
        objCryptStream.FlushFinalBlock()


        ' Read the resulting stream into our byte array
        objMemStream.Position = 0
        ' The ciphertext is always a whole number of 8-byte TripleDES blocks, since padding is
        ' added at the final flush.
        ReDim byOutput(objMemStream.Length - 1)
        objMemStream.Read(byOutput, 0, objMemStream.Length)

        ' Close the crypto stream
        objCryptStream.Close()


        ' Example: "Active" is 6 UTF-8 bytes, padded to one 8-byte block and encoded as 12 Base64
        ' characters, so the stored text is 16 characters.
        Encrypt = Me.GetRandomText(4) & Convert.ToBase64String(byOutput)
    End Function


    ''' <summary>
    ''' Reverses Encrypt: it drops the first four characters, Base64-decodes the rest and decrypts
    ''' with the shared key and IV. Input of four characters or fewer, including Encrypt's output
    ''' for "", returns "". Any failure also returns "" instead of throwing, so a blank value and
    ''' unreadable data look the same to callers.
    ''' </summary>
    Private Function Decrypt(ByVal DecryptText As String) As String

        Dim objUTF8 As System.Text.UTF8Encoding
        Dim objDESCrypto As System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim objMemStream As System.IO.MemoryStream
        Dim objCryptStream As System.Security.Cryptography.CryptoStream
        Dim lngLength As Long
        Dim byInputText() As Byte, byOutput() As Byte
        Dim objDESDecrypter As System.Security.Cryptography.ICryptoTransform
        Dim sw_decrypt As String

        Try

            If DecryptText.Length > 4 Then

                sw_decrypt = ""
                sw_decrypt = DecryptText.Substring(4, Len(DecryptText) - 4)
                DecryptText = sw_decrypt


                ' Get an instance of the UTF8 implementation. This will
                ' enable us to convert to and from a byte array
                objUTF8 = New System.Text.UTF8Encoding()
                ' Get an instance of the DES service provider.
                objDESCrypto = New System.Security.Cryptography.TripleDESCryptoServiceProvider()
                ' Get the number of characters in our string
                lngLength = DecryptText.Length
                ' Set up our crypto object
                objDESDecrypter = objDESCrypto.CreateDecryptor(key, iv)
                ' Convert our string into a byte array
                byInputText = System.Convert.FromBase64CharArray(DecryptText, 0, lngLength)
                ' Set our memory stream to contain our encrypted data.
                objMemStream = New System.IO.MemoryStream()
                objCryptStream = New System.Security.Cryptography.CryptoStream(objMemStream, objDESDecrypter, System.Security.Cryptography.CryptoStreamMode.Write)
                ' Decrypt the text that's in the input text
                objCryptStream.Write(byInputText, 0, byInputText.Length)
                objCryptStream.FlushFinalBlock()
                ' Read the results out of the memory stream
                objMemStream.Position = 0
                ReDim byOutput(objMemStream.Length - 1)
                objMemStream.Read(byOutput, 0, objMemStream.Length)
                ' Close the crypto stream
                objCryptStream.Close()
                ' Return our decrypted string to the calling process

                objUTF8 = New System.Text.UTF8Encoding()
                ' UTF-8 decoding matches the encoding Encrypt used.
                Decrypt = objUTF8.GetString(byOutput)

            Else

                Decrypt = ""

            End If

        Catch ex As Exception
            Decrypt = ""
        End Try


    End Function

    ''' <summary>
    ''' Sums the character codes of 14 license fields into one total, which Register and the update
    ''' methods store and IsValidCheckSum compares. Example: ProID "12" adds 49 + 50 = 99, and
    ''' Status "Active" adds 65 + 99 + 116 + 105 + 118 + 101 = 604.
    ''' </summary>
    Private Function wf_CalculateCheckSum() As Long

        Try

            Dim ll_checksum As Long = 0

            ll_checksum = ll_checksum + wf_AsciiValue(sw_ProID)
            ll_checksum = ll_checksum + wf_AsciiValue(sw_CusID)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_Productname)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_ProductEdition)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_ProductVersion)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_LicensneType)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.lw_NoOfUsers.ToString())
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_ExpiryDate)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_Maxdate)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_Status)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_HDDSerialNo)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_NextVerificationdate)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_LastVerificationdate)
            ll_checksum = ll_checksum + wf_AsciiValue(Me.sw_UpdID)

            Return ll_checksum

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Adds the Asc value of each character. An empty string gives 0, and Nothing throws when its
    ''' Length is read.
    ''' </summary>
    Private Function wf_AsciiValue(ByVal str As String) As Long

        Dim ll_ASC As Long = 0

        For i As Integer = 0 To str.Length - 1
            ll_ASC = ll_ASC + Asc(str.Chars(i).ToString)
        Next

        Return ll_ASC

    End Function


    ''' <summary>
    ''' Sets the in-memory status and persists it. Online, the server Product row gets the status
    ''' plus a NewUpdate note, then UpdateLocalDB reloads the local copy from the server. Offline,
    ''' UpdateOnlyLocalDB writes the local rows from memory. Either way the stored checksum is
    ''' recomputed, so the new status passes IsValidCheckSum.
    ''' </summary>
    Private Sub UpdateStatus(ByVal status As String, ByVal notes As String)

        Dim oData As New clsDataStore
        Dim ls_dtServer As String

        Try

            oData.Dbtype = clsDataStore.edbtype.Sql
            oData.DbServer = sw_servername
            oData.Dbname = sw_serverdbname
            oData.Dblogin = sw_serverlogin
            oData.Dbpassword = sw_serverpassword
            Me.sw_Status = status
            ' The status is already set in memory here, so the object reports the new status even
            ' if persisting it fails.
            If Me.IsInternetConnected() Then
                oData.BeginTransaction()
                ls_dtServer = Format(oData.GetServerDate(), "yyyy/MM/dd")
                oData.UpdateStatement("UPDATE Product set proStatus='" & SqlText(status) & "' WHERE Proid=" & CLng(Me.sw_ProID))
                ' The note row has no updUpdatedOn value. UpdateLocalDB then reads the highest
                ' updid for the product and stamps that row.
                oData.InsertStatement("INSERT INTO NewUpdate(updDate,proID,updNotes) VALUES ('" & ls_dtServer & "'," & CLng(Me.sw_ProID) & ",'" & SqlText(notes) & "')")
                oData.CommitTransaction()
                Me.UpdateLocalDB()
            Else
                Me.UpdateOnlyLocalDB()
            End If


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "License - UpdateSurrenderKey()")
            oData.RollbackTransaction()

        Finally
            oData = Nothing

        End Try

    End Sub


    ''' <summary>
    ''' Any HTTP response within five seconds from a fixed public web address counts as connected. A
    ''' WebException, including a timeout or an error status, means offline. Other exception types
    ''' reach the caller.
    ''' </summary>
    Private Function IsInternetConnected() As [Boolean]

        Dim uri As New Uri("http://google.com")
        Dim wr As System.Net.HttpWebRequest
        wr = DirectCast(System.Net.HttpWebRequest.Create(uri), System.Net.HttpWebRequest)
        Try
            wr.Timeout = 5000
            Dim ws As System.Net.HttpWebResponse = DirectCast(wr.GetResponse, System.Net.HttpWebResponse)
            ws.Close()
            Return True
        Catch ex As System.Net.WebException
            ''No connectivity
            Return False
        Finally
            wr = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Same probe against the www host name; within the class, only CheckAllConnection calls it.
    ''' </summary>
    Private Function IsGoogleConnected() As [Boolean]

        Dim uri As New Uri("http://www.google.com")
        Dim wr As System.Net.HttpWebRequest
        wr = DirectCast(System.Net.HttpWebRequest.Create(uri), System.Net.HttpWebRequest)
        Try
            wr.Timeout = 5000
            Dim ws As System.Net.HttpWebResponse = DirectCast(wr.GetResponse, System.Net.HttpWebResponse)
            ws.Close()
            Return True
        Catch ex As System.Net.WebException
            ''No connectivity
            Return False
        Finally
            wr = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Asks clsDataStore whether the license server accepts a connection with the stored
    ''' credentials. Errors reach the caller.
    ''' </summary>
    Private Function wf_IsDBServerConnected() As [Boolean]


        Dim odsServer As New clsDataStore
        Try
            odsServer.Dbtype = clsDataStore.edbtype.Sql
            odsServer.DbServer = sw_servername
            odsServer.Dbname = sw_serverdbname
            odsServer.Dblogin = sw_serverlogin
            odsServer.Dbpassword = sw_serverpassword
            Return odsServer.IsDBServerConnected()

        Catch ex As Exception
            Throw ex
        Finally
            odsServer = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Fills the three ByRef flags with the web probe on each host name and the license-server
    ''' check, in that order. Network failures in the first two give False, while an exception from
    ''' the database check reaches the caller.
    ''' </summary>
    Public Sub CheckAllConnection(ByRef GoogleConn As Boolean, ByRef ServerConn As Boolean, ByRef DBServerConn As Boolean)

        Try

            GoogleConn = IsGoogleConnected()
            ServerConn = IsInternetConnected()
            DBServerConn = wf_IsDBServerConnected()

        Catch ex As Exception

            Throw ex

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Sends a registration notice through an HTTP text-message gateway. The notice carries the
    ''' product id, product, edition, license type, user count and customer name. Every exception is
    ''' discarded, so a failed notice never affects registration.
    ''' </summary>
    Private Sub SendSMS()
        Try

            Dim wo_webClient As New System.Net.WebClient

            Dim ls_Response As String

            Dim ls_message As String = ""
            ls_message = "New Registration :" & Me.sw_ProID & vbCrLf & sw_Productname & " " & sw_ProductEdition & vbCrLf & Me.sw_LicensneType & ":" & Me.lw_NoOfUsers & vbCrLf & Me.sw_CustomerName
            ' Left keeps the first 150 characters; shorter messages pass unchanged.
            ls_message = Left(ls_message, 150)
            ls_Response = wo_webClient.UploadString("http://bulksms.mysmsmantra.com:8080/WebSMS/SMSAPI.jsp?username=<SMS_USERNAME>&password=<SMS_PASSWORD>&sendername=Galbetia&mobileno=9000000000&message=" & ls_message, "POST")


        Catch ex As Exception

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Returns 10 random digits and uppercase letters from GetRandomText; nothing is stored.
    ''' </summary>
    Public Function GetSessionID() As String

        Dim ls_SessionID As String = ""
        Try


            ls_SessionID = Me.GetRandomText(10)

        Catch ex As Exception
            Throw ex

        Finally

        End Try
        Return ls_SessionID


    End Function


    'Verify Random OTP
    Public Function VerifyROTP(ByVal OTP As String, ByVal Product As String, ByVal Edition As String, ByVal LicenseType As String, ByVal UserNumber As Long, ByRef ErrMsg As String) As Long
        ' Looks up an unused one-time password on the license server and checks that its product,
        ' edition, license type and user count match the arguments and that its validity date has
        ' not passed. Returns the rotpID to pass to Register, or 0 with ErrMsg explaining why.
        Dim ods As New clsDataStore
        Dim bl_val As Boolean = True
        Dim ldt_CurrentDate As Date
        Dim ldt_ValidDate As Date
        Dim llg_rotpID As Long = 0
        Dim odt As New DataTable
        Dim ls_ProductName As String = ""
        Dim sw_edition As String = ""
        Dim sw_licType As String = ""
        Dim lw_Otp As String = ""
        Dim lw_users As Long = 0

        Try
            ods.Dbtype = clsDataStore.edbtype.Sql
            ods.DbServer = sw_servername
            ods.Dbname = sw_serverdbname
            ods.Dblogin = sw_serverlogin
            ods.Dbpassword = sw_serverpassword
            ods.BeginTransaction()

            ' Only OTP rows not yet linked to a product match. Register links the row, so a used
            ' OTP later reports Invalid OTP.
            odt = ods.FillStatement("SELECT rotpID,rotpProduct,rotpEdition,rotpLicenseType,rotpUserNumber,rotpOTP,rotpValidity FROM OTPRegistration WHERE proID=0 and rotpOTP= '" & SqlText(OTP) & "'")
            ods.CommitTransaction()
            '***Check OTP data
            If odt.Rows.Count > 0 Then
                llg_rotpID = odt.Rows(0).Item("rotpID")
                ls_ProductName = IIf(IsDBNull(odt.Rows(0).Item("rotpProduct")), "", odt.Rows(0).Item("rotpProduct"))
                sw_edition = IIf(IsDBNull(odt.Rows(0).Item("rotpEdition")), "", odt.Rows(0).Item("rotpEdition"))
                sw_licType = IIf(IsDBNull(odt.Rows(0).Item("rotpLicenseType")), "", odt.Rows(0).Item("rotpLicenseType"))
                lw_users = IIf(IsDBNull(odt.Rows(0).Item("rotpUserNumber")), "", odt.Rows(0).Item("rotpUserNumber"))

                lw_Otp = IIf(IsDBNull(odt.Rows(0).Item("rotpOTP")), "", odt.Rows(0).Item("rotpOTP"))
                ldt_ValidDate = CDate(odt.Rows(0).Item("rotpValidity"))

                ' The checks stop at the first mismatch, so ErrMsg names one problem only.
                If ls_ProductName <> Product Then
                    ErrMsg = "Invalid Product"
                ElseIf sw_edition <> Edition Then
                    ErrMsg = "Invalid Edition"
                ElseIf sw_licType <> LicenseType Then
                    ErrMsg = "Invalid License Type"
                ElseIf lw_users <> UserNumber Then
                    ErrMsg = "Invalid Users"
                Else
                    ods.BeginTransaction()
                    ' Both dates are cut to yyyy/MM/dd so times are ignored. An OTP is still
                    ' accepted on its validity day and rejected from the next day.
                    ldt_CurrentDate = CDate(Format(ods.GetServerDate, "yyyy/MM/dd"))
                    ods.CommitTransaction()

                    ldt_ValidDate = CDate(Format(ldt_ValidDate, "yyyy/MM/dd"))
                    If ldt_CurrentDate > ldt_ValidDate Then
                        ErrMsg = "OTP Expired"
                    End If
                End If

            Else

                ErrMsg = "Invalid OTP"

            End If

            ' ErrMsg is ByRef and never cleared here, so it must be empty on entry; any text the
            ' caller passes in makes the result 0.
            If Not ErrMsg = "" Then
                llg_rotpID = 0
            End If

            Return llg_rotpID

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "License -  GetServerStatus()")

            ods.RollbackTransaction()
            ' Errors, such as a null rotpValidity that CDate cannot convert, show a message and
            ' set Invalid OTP. The function then returns the default 0.
            ErrMsg = "Invalid OTP"

        Finally
            ods = Nothing
        End Try

    End Function

End Class
