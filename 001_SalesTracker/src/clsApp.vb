' Gathers the shared helpers of clsApp as nested classes: date ranges for reports, web exit
' addresses per edition, mail, SMS and WhatsApp messages, database backup, attachment storage on
' disk or on an FTP server, and one-time numbers. Most settings-driven classes read one
' SystemSettingsChild row in their constructor, keyed by a member of eSettings. They turn null
' columns into empty text, zero or False, and keep the values in private fields that later calls
' use. A stored password is passed through ClsEncryptDecrypt.Decrypt only when its text is not
' empty. Nearly every method catches its own exceptions and shows them in a message box instead of
' returning an error, so callers see defaults or untouched ByRef values after a failure; several
' FTP attachment methods rethrow instead.
Option Explicit On

Imports System.Net
Imports System.Net.Mail
Imports System.Text
Imports KellermanSoftware.SharpZipWrapper
Imports System.Data.OleDb
Imports System
Imports System.IO
Imports System.IO.Stream
Imports System.Net.FtpWebRequest
Imports System.Net.FtpWebResponse

Partial Public Class clsApp

    ''' <summary>
    ''' Groups shared routines that return a From/To pair through ByRef arguments. Each routine
    ''' writes both dates only when no exception occurs; on an exception it shows a message box and
    ''' leaves the caller's variables as they were, so callers should set defaults first.
    ''' </summary>
    Public Class DatePeriod
        ''' <summary>
        ''' Ranges that contain today's date.
        ''' </summary>
        Public Class Current
            ''' <summary>
            ''' Weeks run Sunday to Saturday. Weekday with vbSunday gives 1 for Sunday through 7 for
            ''' Saturday, so subtracting 1 gives the days since Sunday. Example: on a Wednesday
            ''' Weekday is 4, the count is 3, FromDate is the Sunday three days back and ToDate is
            ''' that Sunday plus 6, the Saturday. On a Sunday the count is 0 and the range starts
            ''' today.
            ''' </summary>
            Public Shared Sub Week(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ll_WeekDayNo As Long
                Try
                    ll_WeekDayNo = Weekday(Date.Today, vbSunday)
                    ll_WeekDayNo = ll_WeekDayNo - 1
                    FromDate = Date.Today.AddDays(-ll_WeekDayNo)
                    ToDate = FromDate.AddDays(6)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Builds the first and last day of the current calendar year as year/month/day strings
            ''' and converts them with CDate; both results have no time part.
            ''' </summary>
            Public Shared Sub Year(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ll_Year As Long
                Try
                    ll_Year = Date.Today.Year
                    FromDate = CDate(ll_Year & "/" & "01" & "/" & "01")
                    ToDate = CDate(ll_Year & "/" & "12" & "/" & "31")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Builds the first day of this month, then asks Date.DaysInMonth for the last day,
            ''' which gives 28 to 31 as the month needs, so month 2 of a leap year ends on day 29.
            ''' </summary>
            Public Shared Sub Month(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ll_LastDayNo As Long
                Dim ll_Month As Long
                Dim ll_Year As Long
                Dim lo_TempDate As Object

                Try
                    ll_Month = Date.Today.Month
                    ll_Year = Date.Today.Year
                    lo_TempDate = ll_Year & "/" & ll_Month & "/" & "01"
                    FromDate = CDate(lo_TempDate)
                    ll_LastDayNo = Date.DaysInMonth(ll_Year, ll_Month)
                    lo_TempDate = ll_Year & "/" & ll_Month & "/" & ll_LastDayNo
                    ToDate = CDate(lo_TempDate)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Both ends are today's date with no time part, so a one-day range is returned.
            ''' </summary>
            Public Shared Sub Today(ByRef FromDate As Date, ByRef ToDate As Date)
                Try
                    FromDate = Date.Today
                    ToDate = Date.Today
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub
        End Class

        ''' <summary>
        ''' Ranges for the period just before the current one.
        ''' </summary>
        Public Class Previous
            ''' <summary>
            ''' Finds the Sunday of the current week as Current.Week does, then steps seven days
            ''' back. Example: on a Wednesday the current Sunday is 3 days back, so FromDate is 10
            ''' days back and ToDate, 6 days later, is 4 days back.
            ''' </summary>
            Public Shared Sub Week(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ll_WeekDayNo As Long
                Dim ldt_CurrentWeekFromDate As Date
                Try
                    ll_WeekDayNo = Weekday(Today, vbSunday)
                    ll_WeekDayNo = ll_WeekDayNo - 1
                    ll_WeekDayNo = Weekday(Today, vbSunday)
                    ll_WeekDayNo = ll_WeekDayNo - 1
                    ldt_CurrentWeekFromDate = Today.AddDays(-ll_WeekDayNo)
                    FromDate = ldt_CurrentWeekFromDate.AddDays(-7)
                    ToDate = FromDate.AddDays(6)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Takes the month and year of today minus one month, so in month 1 the result is month
            ''' 12 of the year before. AddMonths clamps the day (day 31 of month 3 becomes the last
            ''' day of month 2), but only the month and year are kept, so the clamp has no effect on
            ''' the range.
            ''' </summary>
            Public Shared Sub Month(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ldt_CurrentMonthFromDate, ldt_CurrentMonthToDate As Date
                Dim ll_PreviousMonthLastDayNo As Long
                Dim ll_Month As Long
                Dim ll_Year As Long
                Dim lo_TempDate As Object
                Try
                    ldt_CurrentMonthFromDate = Today.AddMonths(-1)
                    ll_Month = ldt_CurrentMonthFromDate.Month
                    ll_Year = ldt_CurrentMonthFromDate.Year
                    ' The start is day 1 of that month; the end uses DaysInMonth of the same month
                    ' and year.
                    FromDate = CDate(ll_Year & "/" & ll_Month & "/" & "01")
                    ll_PreviousMonthLastDayNo = Date.DaysInMonth(ll_Year, ll_Month)
                    lo_TempDate = ll_Year & "/" & ll_Month & "/" & ll_PreviousMonthLastDayNo
                    ldt_CurrentMonthToDate = CDate(lo_TempDate)
                    ToDate = ldt_CurrentMonthToDate
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' The year of today minus one year is simply the current year minus one; the range is
            ''' its first to last day.
            ''' </summary>
            Public Shared Sub Year(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ll_PreviousYear As Long
                Try
                    ll_PreviousYear = Today.AddYears(-1).Year
                    FromDate = CDate(ll_PreviousYear & "/" & "01" & "/" & "01")
                    ToDate = CDate(ll_PreviousYear & "/" & "12" & "/" & "31")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub
        End Class

        ''' <summary>
        ''' The brackets let the VB keyword Next serve as a class name.
        ''' </summary>
        Public Class [Next]
            ''' <summary>
            ''' Finds the Sunday of the current week and adds seven days. Example: on a Wednesday
            ''' the current Sunday is 3 days back, so FromDate is 4 days ahead and ToDate, 6 days
            ''' later, is 10 days ahead.
            ''' </summary>
            Public Shared Sub Week(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ldt_NextWeekFromDate, ldt_CurrentWeekFromDate As Date
                Dim ll_WeekDayNo As Long
                Try
                    ldt_NextWeekFromDate = DateAdd(DateInterval.Day, 7, Today)
                    ll_WeekDayNo = Weekday(ldt_NextWeekFromDate, vbSunday)
                    ll_WeekDayNo = ll_WeekDayNo - 1
                    ll_WeekDayNo = Weekday(Today, vbSunday)
                    ll_WeekDayNo = ll_WeekDayNo - 1
                    ldt_CurrentWeekFromDate = Today.AddDays(-ll_WeekDayNo)
                    FromDate = ldt_CurrentWeekFromDate.AddDays(7)
                    ToDate = FromDate.AddDays(6)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Takes the month and year of today plus one month, so in month 12 the result is month
            ''' 1 of the next year; the last day comes from DaysInMonth for that month.
            ''' </summary>
            Public Shared Sub Month(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ldt_CurrentMonthFromDate As Date
                Dim ll_CurrentMonth As Long
                Dim ll_CurrentYear As Long
                Dim ll_NextMonthLastDayNo As Long

                Dim lo_TempDate As Object

                Try
                    ldt_CurrentMonthFromDate = Today.AddMonths(1)
                    ll_CurrentMonth = ldt_CurrentMonthFromDate.Month
                    ll_CurrentYear = ldt_CurrentMonthFromDate.Year
                    FromDate = CDate(ll_CurrentYear & "/" & ll_CurrentMonth & "/" & "01")
                    ll_NextMonthLastDayNo = Date.DaysInMonth(ll_CurrentYear, ll_CurrentMonth)
                    lo_TempDate = ll_CurrentYear & "/" & ll_CurrentMonth & "/" & ll_NextMonthLastDayNo
                    ToDate = CDate(lo_TempDate)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Uses the current year plus one and returns its first to last day.
            ''' </summary>
            Public Shared Sub Year(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ll_NextYear As Long
                Try
                    ll_NextYear = Today.AddYears(1).Year
                    FromDate = CDate(ll_NextYear & "/" & "01" & "/" & "01")
                    ToDate = CDate(ll_NextYear & "/" & "12" & "/" & "31")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub
        End Class

        ''' <summary>
        ''' A yearly period that starts on a configured day and month. The constructor loads that
        ''' day and month once; Current, Previous and Next all derive their ranges from them, while
        ''' the shared Verify does the same arithmetic on values passed in.
        ''' </summary>
        Public Class FinancialYear
            ''' <summary>
            ''' Start day and start month of the period; both stay 0 when the settings row has a
            ''' null enable column or cannot be read.
            ''' </summary>
            Private wl_DD, wl_MM As Long
            ''' <summary>
            ''' Holds the enable column of the settings row; False when that column is null.
            ''' </summary>
            Private wb_IsEnable As Boolean
            Public ReadOnly Property IsEnable() As Boolean
                Get
                    Return wb_IsEnable
                End Get
            End Property
            ''' <summary>
            ''' Reads the row for eSettings.FinancialYear: sscYesNo1 is the enable flag, sscNumber1
            ''' the start day and sscNumber2 the start month. Day and month are read whenever the
            ''' flag is not null, even when it is False. If the query returns no row, Rows(0)
            ''' throws, the message box shows, and the object stays disabled with day and month 0.
            ''' </summary>
            Sub New()
                Dim ls_SQLQuery As String
                Dim lo_Table As New DataTable
                Try

                    ls_SQLQuery = "SELECT sscNumber1,sscNumber2,sscYesNo1 " & _
                                    "FROM SystemSettingsChild " & _
                                    "WHERE sscID = " & clsApp.eSettings.FinancialYear

                    lo_Table = clsDataStore.Access.FillStatement(ls_SQLQuery)

                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo1")) Then
                        wb_IsEnable = False
                    Else
                        wb_IsEnable = lo_Table.Rows(0).Item("sscYesNo1")
                        wl_DD = lo_Table.Rows(0).Item("sscNumber1")
                        wl_MM = lo_Table.Rows(0).Item("sscNumber2")
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Builds this year's start from the stored month and day, and an end one year minus
            ''' one day later. If today lies outside that range it must be before the start, so the
            ''' period began last year and the start moves back a year. Example with day 1 and month
            ''' 4: in month 6 the range is month 4 day 1 this year to month 3 day 31 next year; in
            ''' month 2 it is month 4 day 1 last year to month 3 day 31 this year.
            ''' </summary>
            Public Sub Current(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ldt_FromDate As Date
                Dim ldt_ToDate As Date
                Dim ll_Year As Long
                Try
                    ll_Year = Today.Year
                    ' With day or month 0, or a pair such as day 29 month 2 in a year without that
                    ' day, CDate throws; the box shows and the ByRef arguments keep their old
                    ' values.
                    ldt_FromDate = CDate(ll_Year & "/" & wl_MM & "/" & wl_DD)
                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)

                    ' Only the Else side does work: when today lies in the range built from this
                    ' year's start, that start is kept as it is.
                    If ldt_FromDate <= Today.Date And ldt_ToDate >= Today.Date Then
                    Else
                        ldt_FromDate = ldt_FromDate.AddYears(-1)
                    End If

                    ' The end is rebuilt from the possibly moved start so both ends stay exactly
                    ' one year minus one day apart.
                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)
                    FromDate = ldt_FromDate
                    ToDate = ldt_ToDate
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Finds the current period exactly as Current does, then moves its start one more year
            ''' back. Example with day 1 and month 4 in month 6 of a year: the current period starts
            ''' in month 4 of that year, so this returns month 4 day 1 of the year before to month 3
            ''' day 31 of that year.
            ''' </summary>
            Public Sub Previous(ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ldt_FromDate As Date
                Dim ldt_ToDate As Date
                Dim ll_Year As Long
                Try
                    ll_Year = Today.Year
                    ldt_FromDate = CDate(ll_Year & "/" & wl_MM & "/" & wl_DD)
                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)

                    If ldt_FromDate <= Today.Date And ldt_ToDate >= Today.Date Then
                    Else
                        ldt_FromDate = ldt_FromDate.AddYears(-1)
                    End If

                    ' The extra step back is applied after the current start has been settled, so
                    ' the result always sits directly before the period that contains today.
                    ldt_FromDate = ldt_FromDate.AddYears(-1)
                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)
                    FromDate = ldt_FromDate
                    ToDate = ldt_ToDate
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Finds the current period exactly as Current does, then moves its start one year
            ''' forward, giving the period directly after the one that contains today.
            ''' </summary>
            Public Sub [Next](ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ldt_FromDate As Date
                Dim ldt_ToDate As Date
                Dim ll_Year As Long
                Try
                    ll_Year = Today.Year
                    ldt_FromDate = CDate(ll_Year & "/" & wl_MM & "/" & wl_DD)
                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)

                    If ldt_FromDate <= Today.Date And ldt_ToDate >= Today.Date Then
                    Else
                        ldt_FromDate = ldt_FromDate.AddYears(-1)
                    End If

                    ldt_FromDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)
                    FromDate = ldt_FromDate
                    ToDate = ldt_ToDate
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Same arithmetic as Current but on a day and month given as arguments; being Shared
            ''' it needs no instance and reads no settings row. An impossible pair such as day 31
            ''' month 2 makes CDate throw, which shows the box and leaves the ByRef arguments
            ''' unchanged.
            ''' </summary>
            Public Shared Sub Verify(ByVal DD As Long, ByVal MM As Long, ByRef FromDate As Date, ByRef ToDate As Date)
                Dim ldt_FromDate As Date
                Dim ldt_ToDate As Date
                Dim ll_Year As Long
                Try
                    ll_Year = Today.Year
                    ldt_FromDate = CDate(ll_Year & "/" & MM & "/" & DD)
                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)

                    If ldt_FromDate <= Today.Date And ldt_ToDate >= Today.Date Then
                    Else
                        ldt_FromDate = ldt_FromDate.AddYears(-1)
                    End If

                    ldt_ToDate = ldt_FromDate.AddYears(1)
                    ldt_ToDate = ldt_ToDate.AddDays(-1)
                    FromDate = ldt_FromDate
                    ToDate = ldt_ToDate
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub
        End Class

    End Class


    ''' <summary>
    ''' Builds web addresses whose query string carries a fixed code plus an edition tag taken from
    ''' lg_Edition.
    ''' </summary>
    Public Class Application

        ''' <summary>
        ''' Picks one of four fixed pages at random and appends "?Source=" with the code and an
        ''' edition tag. Random.Next(1, 5) excludes its upper bound, so it yields 1 to 4 and the
        ''' value 4 lands in Case Else. A new Random is made on each call.
        ''' </summary>
        Public Shared Function ExitURLFull() As String
            Dim ll_Random As New Random
            Dim ll_Selected As Long
            Dim ls_CompanyCode As String = "ST26"
            Dim ls_SourceString As String = "?Source="
            Dim ls_WebPath As String = ""
            Try
                ll_Selected = ll_Random.Next(1, 5)
                Select Case ll_Selected
                    Case 1
                        ls_WebPath = "http://www.galbetia.com/index.html"
                    Case 2
                        ls_WebPath = "http://www.galbetia.in/index.html"
                    Case 3
                        ls_WebPath = "http://www.galbetia.com/software-products/index.html"
                    Case Else
                        ls_WebPath = "http://www.galbetia.com/SalesTracker/index.html"
                End Select

                ' Lite gets a bare tag while the other five editions get a tag ending in _EXE. If
                ' lg_Edition matches none of the six cases, the query ends right after "?Source=".
                Select Case lg_Edition
                    Case enumEdition.Lite

                        ls_SourceString += ls_CompanyCode & "_" & "Lite"

                    Case enumEdition.Basic

                        ls_SourceString += ls_CompanyCode & "_" & "Bas_EXE"

                    Case enumEdition.Standard

                        ls_SourceString += ls_CompanyCode & "_" & "Std_EXE"

                    Case enumEdition.Professional

                        ls_SourceString += ls_CompanyCode & "_" & "Pro_EXE"

                    Case enumEdition.Premium

                        ls_SourceString += ls_CompanyCode & "_" & "Pre_EXE"

                    Case enumEdition.Enterprise

                        ls_SourceString += ls_CompanyCode & "_" & "Ent_EXE"

                End Select

                ' The query text is appended straight to the chosen page, which has no query of
                ' its own.
                ls_WebPath += ls_SourceString

                Return ls_WebPath

            Catch ex As Exception
                ' After the box the function ends without a Return, so the caller receives
                ' Nothing.
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try

        End Function

        ''' <summary>
        ''' Same random choice among the four pages as ExitURLFull, but the tag is the fixed EXP
        ''' suffix whatever the edition.
        ''' </summary>
        Public Shared Function ExitURL_Exp() As String
            Dim ll_Random As New Random
            Dim ll_Selected As Long
            Dim ls_CompanyCode As String = "ST26"
            Dim ls_SourceString As String = "?Source="
            Dim ls_WebPath As String = ""

            Try
                ll_Selected = ll_Random.Next(1, 5)
                Select Case ll_Selected
                    Case 1
                        ls_WebPath = "http://www.galbetia.com/index.html"
                    Case 2
                        ls_WebPath = "http://www.galbetia.in/index.html"
                    Case 3
                        ls_WebPath = "http://www.galbetia.com/software-products/index.html"
                    Case Else
                        ls_WebPath = "http://www.galbetia.com/SalesTracker/index.html"
                End Select

                ls_SourceString += ls_CompanyCode & "_" & "EXP"

                ls_WebPath += ls_SourceString

                Return ls_WebPath
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Function

        ''' <summary>
        ''' Returns only the query part, starting with "?Source=", with the same edition tags as
        ''' ExitURLFull and no page address in front.
        ''' </summary>
        Public Shared Function ExitUrl_Ext() As String
            Dim ls_CompanyCode As String = "ST26"
            Dim Source_String As String = "?Source="

            Try
                Select Case lg_Edition
                    Case enumEdition.Lite
                        Source_String += ls_CompanyCode & "_" & "Lite"
                    Case enumEdition.Basic
                        Source_String += ls_CompanyCode & "_" & "Bas_EXE"
                    Case enumEdition.Standard
                        Source_String += ls_CompanyCode & "_" & "Std_EXE"
                    Case enumEdition.Professional
                        Source_String += ls_CompanyCode & "_" & "Pro_EXE"
                    Case enumEdition.Premium
                        Source_String += ls_CompanyCode & "_" & "Pre_EXE"
                    Case enumEdition.Enterprise
                        Source_String += ls_CompanyCode & "_" & "Ent_EXE"
                End Select

                Return Source_String

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Function

        ''' <summary>
        ''' Returns the constant True; nothing is read to decide it.
        ''' </summary>
        Public Shared ReadOnly Property IsLive() As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Outbound messaging helpers: mail, SMS through an HTTP gateway, and WhatsApp links.
    ''' </summary>
    Public Class Utility
        Public Class Mail
            ''' <summary>
            ''' Sends one plain message using only its arguments: the login address doubles as From
            ''' and Sender. MailAddressCollection.Add accepts a comma-separated list, so ToEmailId
            ''' may name several recipients. PortNumber goes into the Integer Port property;
            ''' SmtpClient rejects zero or negative ports with an exception, which ends in the box
            ''' with the "Invalid Email Setting Details." prefix.
            ''' </summary>
            Public Sub SendMail(ByVal HostName As String, _
                                  ByVal PortNumber As Long, _
                                  ByVal EmailID As String, _
                                  ByVal Password As String, _
                                  ByVal ToEmailId As String, _
                                  ByVal ToEmailSubject As String, _
                                  ByVal ToEmailMessage As String)
                Try
                    'SMTP Server Details for mail
                    Dim CP_Mail As MailMessage = New MailMessage()
                    Dim CP_SmtpMail As SmtpClient = New SmtpClient
                    CP_SmtpMail.Host = HostName
                    CP_SmtpMail.Port = PortNumber
                    CP_SmtpMail.Credentials = New System.Net.NetworkCredential(EmailID, Password)
                    ' Encryption is switched on here with no way to turn it off, unlike the
                    ' Employee and Customer senders, which take it from the settings row.
                    CP_SmtpMail.EnableSsl = True
                    Dim FromAdd As New MailAddress(EmailID)
                    Dim SenderAdd As New MailAddress(EmailID)
                    CP_Mail.To.Add(ToEmailId)
                    CP_Mail.From = FromAdd
                    CP_Mail.Sender = SenderAdd
                    CP_Mail.Subject = ToEmailSubject
                    CP_Mail.Body = ToEmailMessage
                    ' Send blocks until the server accepts the message or fails; a failure only
                    ' shows the box, so the caller gets no result to test.
                    CP_SmtpMail.Send(CP_Mail)
                Catch ex As Exception
                    MsgBox("Invalid Email Setting Details." & vbCrLf & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Builds and sends the message in the same steps as SendMail; in the code the only
            ''' difference is that its error box shows the bare exception text without the settings
            ''' prefix.
            ''' </summary>
            Public Sub SendMail_Attachment(ByVal HostName As String, _
                                 ByVal PortNumber As Long, _
                                 ByVal EmailID As String, _
                                 ByVal Password As String, _
                                 ByVal ToEmailId As String, _
                                 ByVal ToEmailSubject As String, _
                                 ByVal ToEmailMessage As String)
                Try
                    Dim CP_Mail As MailMessage = New MailMessage()
                    Dim CP_SmtpMail As SmtpClient = New SmtpClient
                    CP_SmtpMail.Host = HostName
                    CP_SmtpMail.Port = PortNumber
                    CP_SmtpMail.Credentials = New System.Net.NetworkCredential(EmailID, Password)
                    CP_SmtpMail.EnableSsl = True
                    Dim FromAdd As New MailAddress(EmailID)
                    Dim SenderAdd As New MailAddress(EmailID)
                    CP_Mail.To.Add(ToEmailId)
                    CP_Mail.From = FromAdd
                    CP_Mail.Sender = SenderAdd
                    CP_Mail.Subject = ToEmailSubject
                    CP_Mail.Body = ToEmailMessage

                    CP_SmtpMail.Send(CP_Mail)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub

            ''' <summary>
            ''' Mail sender for employees, configured from the row for eSettings.EmployeeMail.
            ''' Columns: sscText1 display name, sscText2 login and From address, sscText3 host,
            ''' sscNumber1 port, sscText4 stored password, sscYesNo1 enable flag, sscYesNo2
            ''' encryption flag.
            ''' </summary>
            Public Class Employee
                Private ws_password As String
                Private ws_cpName As String
                Private ws_cpEmail As String
                Private ws_cpHostName As String
                Private wl_Port As Long
                ''' <summary>
                ''' ws_cpPassword is what SendMail uses; ws_password only holds the same decrypted
                ''' text when a non-empty password was stored.
                ''' </summary>
                Private ws_cpPassword As String
                Private wb_SSL As Boolean
                ''' <summary>
                ''' Gate checked at the start of SendMail and exposed as IsEnable.
                ''' </summary>
                Private wb_CP_MailEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_MailEnabled
                    End Get
                End Property
                ''' <summary>
                ''' Has no Try block, so a missing settings row (Rows(0) throws) or a failure inside
                ''' Decrypt reaches the code that creates the object.
                ''' </summary>
                Sub New()
                    Dim ls_SQLQuery As String
                    Dim lo_Table As New DataTable

                    ls_SQLQuery = "SELECT sscText1,sscText2,sscText3,sscNumber1,sscText4,sscYesNo1,sscYesNo2 " & _
                                    "FROM SystemSettingsChild " & _
                                    "WHERE sscID = " & clsApp.eSettings.EmployeeMail

                    lo_Table = clsDataStore.Access.FillStatement(ls_SQLQuery)
                    If IsDBNull(lo_Table.Rows(0).Item("sscText1")) Then
                        ws_cpName = ""
                    Else
                        ws_cpName = lo_Table.Rows(0).Item("sscText1")
                    End If

                    If IsDBNull(lo_Table.Rows(0).Item("sscText2")) Then
                        ws_cpEmail = ""
                    Else
                        ws_cpEmail = lo_Table.Rows(0).Item("sscText2")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText3")) Then
                        ws_cpHostName = ""
                    Else
                        ws_cpHostName = lo_Table.Rows(0).Item("sscText3")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscNumber1")) Then
                        wl_Port = 0
                    Else
                        wl_Port = lo_Table.Rows(0).Item("sscNumber1")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText4")) Then
                        ws_cpPassword = ""
                    Else
                        ' Empty stored text stays an empty password without calling Decrypt; only
                        ' non-empty text is decrypted.
                        If lo_Table.Rows(0).Item("sscText4") = "" Then
                            ws_cpPassword = ""
                        Else
                            ws_password = ClsEncryptDecrypt.Decrypt(lo_Table.Rows(0).Item("sscText4"))
                            ws_cpPassword = ws_password
                        End If
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo2")) Then
                        wb_SSL = False
                    Else
                        wb_SSL = lo_Table.Rows(0).Item("sscYesNo2")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo1")) Then
                        wb_CP_MailEnabled = False
                    Else
                        wb_CP_MailEnabled = lo_Table.Rows(0).Item("sscYesNo1")
                    End If
                End Sub

                ''' <summary>
                ''' Returns without any message when mail is disabled, so a caller that must know
                ''' whether anything was sent should check IsEnable first. A null port column leaves
                ''' port 0, which SmtpClient rejects, and the error shows in the box.
                ''' </summary>
                Public Sub SendMail(ByVal EmailId As String, _
                                    ByVal EmailSubject As String, _
                                    ByVal EmailMessage As String)
                    Try
                        If Not wb_CP_MailEnabled Then Exit Sub

                        'SMTP Server Details for mail
                        Dim CP_Mail As MailMessage = New MailMessage()
                        Dim CP_SmtpMail As SmtpClient = New SmtpClient
                        CP_SmtpMail.Host = ws_cpHostName
                        CP_SmtpMail.Port = wl_Port
                        CP_SmtpMail.Credentials = New System.Net.NetworkCredential(ws_cpEmail, ws_cpPassword)
                        ' The SSL box of the mail settings (sscYesNo2) says whether the server takes TLS.
                        CP_SmtpMail.EnableSsl = wb_SSL
                        ' An empty login address, from a null sscText2, makes MailAddress throw
                        ' before anything is sent.
                        Dim FromAdd As New MailAddress(ws_cpEmail)
                        Dim SenderAdd As New MailAddress(ws_cpEmail)
                        CP_Mail.To.Add(EmailId)
                        CP_Mail.From = FromAdd
                        CP_Mail.Sender = SenderAdd
                        CP_Mail.Subject = EmailSubject
                        CP_Mail.Body = EmailMessage
                        CP_SmtpMail.Send(CP_Mail)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                    End Try
                End Sub
            End Class

            ''' <summary>
            ''' Mail sender for customers; reads the same columns with the same meaning as Employee,
            ''' but from the row for eSettings.CustomerMail.
            ''' </summary>
            Public Class Customer
                Private ws_password As String
                Private ws_cpName As String
                Private ws_cpEmail As String
                Private ws_cpHostName As String
                Private wl_Port As Long
                Private ws_cpPassword As String
                Private wb_SSL As Boolean
                Private wb_CP_MailEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_MailEnabled
                    End Get
                End Property
                ''' <summary>
                ''' Has no Try block, so a missing row or a Decrypt failure reaches the code that
                ''' creates the object.
                ''' </summary>
                Sub New()
                    Dim ls_SQLQuery As String
                    Dim lo_Table As New DataTable

                    ls_SQLQuery = "SELECT sscText1,sscText2,sscText3,sscNumber1,sscText4,sscYesNo1,sscYesNo2 " & _
                                    "FROM SystemSettingsChild " & _
                                    "WHERE sscID = " & clsApp.eSettings.CustomerMail

                    lo_Table = clsDataStore.Access.FillStatement(ls_SQLQuery)
                    If IsDBNull(lo_Table.Rows(0).Item("sscText1")) Then
                        ws_cpName = ""
                    Else
                        ws_cpName = lo_Table.Rows(0).Item("sscText1")
                    End If

                    If IsDBNull(lo_Table.Rows(0).Item("sscText2")) Then
                        ws_cpEmail = ""
                    Else
                        ws_cpEmail = lo_Table.Rows(0).Item("sscText2")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText3")) Then
                        ws_cpHostName = ""
                    Else
                        ws_cpHostName = lo_Table.Rows(0).Item("sscText3")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscNumber1")) Then
                        wl_Port = 0
                    Else
                        wl_Port = lo_Table.Rows(0).Item("sscNumber1")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText4")) Then
                        ws_cpPassword = ""
                    Else
                        ' Empty stored text stays an empty password; only non-empty text goes
                        ' through Decrypt.
                        If lo_Table.Rows(0).Item("sscText4") = "" Then
                            ws_cpPassword = ""
                        Else
                            ws_password = ClsEncryptDecrypt.Decrypt(lo_Table.Rows(0).Item("sscText4"))
                            ws_cpPassword = ws_password
                        End If

                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo2")) Then
                        wb_SSL = False
                    Else
                        wb_SSL = lo_Table.Rows(0).Item("sscYesNo2")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo1")) Then
                        wb_CP_MailEnabled = False
                    Else
                        wb_CP_MailEnabled = lo_Table.Rows(0).Item("sscYesNo1")
                    End If
                End Sub

                ''' <summary>
                ''' Adds two options to the employee sender: IsHTML marks the body as HTML instead
                ''' of plain text, and a non-empty AttachmetFile path attaches that file. Attachment
                ''' opens the file when it is created, so a missing or locked file throws before
                ''' sending; the box shows and no mail goes out.
                ''' </summary>
                Public Sub SendMail(ByVal EmailId As String, _
                                    ByVal EmailSubject As String, _
                                    ByVal EmailMessage As String, _
                                    Optional ByVal IsHTML As Boolean = False, _
                                    Optional ByVal AttachmetFile As String = "")
                    Dim CP_SmtpMail As SmtpClient
                    Dim FromAdd As MailAddress
                    Dim CP_Mail As MailMessage
                    Dim SenderAdd As MailAddress
                    Try

                        ' Returns silently when customer mail is disabled.
                        If Not wb_CP_MailEnabled Then Exit Sub
                        CP_Mail = New MailMessage
                        CP_SmtpMail = New SmtpClient
                        CP_SmtpMail.Host = ws_cpHostName
                        CP_SmtpMail.Port = wl_Port
                        CP_SmtpMail.Credentials = New System.Net.NetworkCredential(ws_cpEmail, ws_cpPassword)
                        ' The SSL box of the mail settings (sscYesNo2) says whether the server takes TLS.
                        CP_SmtpMail.EnableSsl = wb_SSL
                        FromAdd = New MailAddress(ws_cpEmail)
                        SenderAdd = New MailAddress(ws_cpEmail)
                        CP_Mail.To.Add(EmailId)
                        CP_Mail.From = FromAdd
                        CP_Mail.Sender = SenderAdd
                        CP_Mail.Subject = EmailSubject
                        CP_Mail.Body = EmailMessage
                        CP_Mail.IsBodyHtml = IsHTML
                        If AttachmetFile <> "" Then
                            Dim attachment As System.Net.Mail.Attachment
                            attachment = New System.Net.Mail.Attachment(AttachmetFile)
                            CP_Mail.Attachments.Add(attachment)
                        End If

                        CP_SmtpMail.Send(CP_Mail)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                    End Try
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Sends text messages through an HTTP gateway whose address is a template holding tag
        ''' markers.
        ''' </summary>
        Public Class SMS

            Public Sub SendSMS(ByVal URL As String, _
                               ByVal UserName As String, _
                               ByVal Password As String, _
                               ByVal SenderName As String, _
                               ByVal ToMobileNo As String, _
                               ByVal ToSMSMessage As String)
                Dim SMS_Url As String = String.Empty
                Dim UserName_tag, Pwd_tag, SenderID_tag, MobileNo_tag, Message_tag As String
                UserName_tag = "@un@"
                Pwd_tag = "@pwd@"
                SenderID_tag = "@sID@"
                MobileNo_tag = "@mno@"
                Message_tag = "@msg@"

                Try
                    ' The Using block disposes the WebClient even when the upload throws.
                    Using CP_Webclient As New WebClient
                    Dim s As String
                    SMS_Url = URL
                    ' The template URL marks where each value goes with @un@, @pwd@, @sID@, @mno@
                    ' and @msg@. A tag the template lacks leaves that value unsent. Each value is
                    ' escaped, so a "&" or "#" in it stays in the value.
                    SMS_Url = SMS_Url.Replace(UserName_tag, Uri.EscapeDataString(UserName))
                    SMS_Url = SMS_Url.Replace(Pwd_tag, Uri.EscapeDataString(Password))
                    SMS_Url = SMS_Url.Replace(SenderID_tag, Uri.EscapeDataString(SenderName))
                    SMS_Url = SMS_Url.Replace(MobileNo_tag, Uri.EscapeDataString(ToMobileNo))
                    SMS_Url = SMS_Url.Replace(Message_tag, Uri.EscapeDataString(ToSMSMessage))
                    'Final URL to Send SMS

                    Dim CP_URL As String
                    CP_URL = SMS_Url
                    ' The two-argument UploadString posts its second argument as the request body,
                    ' so the gateway gets its values from the address query. The reply text is
                    ' kept in s but not examined; only HTTP or network errors reach the box.
                    s = CP_Webclient.UploadString(CP_URL, "POST")
                    End Using

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try

            End Sub

            ''' <summary>
            ''' Gateway SMS for employees. The constructor fills the account tags once; SendSMS
            ''' fills the number and message tags per call, so each message starts from the same
            ''' partly filled template.
            ''' </summary>
            Public Class Employee
                Private ws_CP_url As String = String.Empty
                ''' <summary>
                ''' Enable flag from sscYesNo1 of the employee SMS row; False when null.
                ''' </summary>
                Private wb_CP_SmsEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_SmsEnabled
                    End Get
                End Property
                ''' <summary>
                ''' Returns silently when SMS is disabled. Since EscapeDataString turns "@" into
                ''' "%40", a filled value can never contain a tag that a later Replace would fill.
                ''' </summary>
                Public Sub SendSMS(ByVal MobileNo As String, _
                                   ByVal SMSMessage As String)
                    Dim SMS_Url As String = String.Empty
                    Dim MobileNo_tag, Message_tag As String
                    MobileNo_tag = "@mno@"
                    Message_tag = "@msg@"

                    Try
                        If Not wb_CP_SmsEnabled Then Exit Sub
                        Using CP_Webclient As New WebClient
                        Dim s As String
                        SMS_Url = ws_CP_url
                        SMS_Url = SMS_Url.Replace(MobileNo_tag, Uri.EscapeDataString(MobileNo))
                        SMS_Url = SMS_Url.Replace(Message_tag, Uri.EscapeDataString(SMSMessage))
                        'Final URL to Send SMS

                        Dim CP_URL As String
                        CP_URL = SMS_Url
                        s = CP_Webclient.UploadString(CP_URL, "POST")
                        End Using

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                    End Try
                End Sub

                ''' <summary>
                ''' Reads the row for eSettings.EmployeeSms: sscText1 template, sscText2 user,
                ''' sscText3 stored password, sscText4 sender ID, sscYesNo1 enable flag. Has no Try
                ''' block, so a missing row throws to the caller. A null template gives an empty
                ''' address, which makes a later send fail in the box.
                ''' </summary>
                Public Sub New()
                    Dim CP_API_Url As String = String.Empty
                    Dim CP_UN As String = String.Empty
                    Dim CP_SID As String = String.Empty
                    Dim CP_pwd As String = String.Empty
                    Dim ls_password As String
                    Dim lo_Table As New DataTable
                    Dim ls_SQLQuery As String

                    Dim UserName_tag, Pwd_tag, SenderID_tag As String
                    UserName_tag = "@un@"
                    Pwd_tag = "@pwd@"
                    SenderID_tag = "@sID@"

                    ls_SQLQuery = "SELECT sscText1, sscText2, sscText3 , sscText4 , sscYesNo1 " & _
                                  "FROM SystemSettingsChild " & _
                                  "WHERE sscID = " & eSettings.EmployeeSms

                    lo_Table = clsDataStore.Access.FillStatement(ls_SQLQuery)

                    If IsDBNull(lo_Table.Rows(0).Item("sscText1")) Then
                        CP_API_Url = ""
                    Else
                        CP_API_Url = lo_Table.Rows(0).Item("sscText1")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText2")) Then
                        CP_UN = ""
                    Else
                        CP_UN = lo_Table.Rows(0).Item("sscText2")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText3")) Then
                        CP_pwd = ""
                    Else
                        ' Empty stored text stays an empty password; only non-empty text is
                        ' decrypted.
                        If lo_Table.Rows(0).Item("sscText3") = "" Then
                            CP_pwd = ""
                        Else
                            ls_password = ClsEncryptDecrypt.Decrypt(lo_Table.Rows(0).Item("sscText3"))
                            CP_pwd = ls_password
                        End If
                    End If

                    If IsDBNull(lo_Table.Rows(0).Item("sscText4")) Then
                        CP_SID = ""
                    Else
                        CP_SID = lo_Table.Rows(0).Item("sscText4")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo1")) Then
                        wb_CP_SmsEnabled = False
                    Else
                        wb_CP_SmsEnabled = lo_Table.Rows(0).Item("sscYesNo1")
                    End If

                    ' Only the three account tags are filled here; @mno@ and @msg@ are left for
                    ' SendSMS.
                    CP_API_Url = CP_API_Url.Replace(UserName_tag, Uri.EscapeDataString(CP_UN))
                    CP_API_Url = CP_API_Url.Replace(Pwd_tag, Uri.EscapeDataString(CP_pwd))
                    CP_API_Url = CP_API_Url.Replace(SenderID_tag, Uri.EscapeDataString(CP_SID))
                    ws_CP_url = CP_API_Url
                End Sub
            End Class

            ''' <summary>
            ''' Gateway SMS for customers; same split between constructor and SendSMS as Employee,
            ''' with settings from the row for eSettings.CustomerSMS.
            ''' </summary>
            Public Class Customer
                Private ws_CP_url As String = String.Empty
                Private wb_CP_SmsEnabled As Boolean
                Public ReadOnly Property IsEnable() As Boolean
                    Get
                        Return wb_CP_SmsEnabled
                    End Get
                End Property
                ''' <summary>
                ''' Returns silently when customer SMS is disabled; otherwise fills the number and
                ''' message tags into the stored template and posts it.
                ''' </summary>
                Public Sub SendSMS(ByVal MobileNo As String, _
                                   ByVal SMSMessage As String)
                    Dim SMS_Url As String = String.Empty
                    Dim MobileNo_tag, Message_tag As String
                    MobileNo_tag = "@mno@"
                    Message_tag = "@msg@"

                    Try
                        If Not wb_CP_SmsEnabled Then Exit Sub
                        Using CP_Webclient As New WebClient
                        Dim s As String
                        SMS_Url = ws_CP_url
                        SMS_Url = SMS_Url.Replace(MobileNo_tag, Uri.EscapeDataString(MobileNo))
                        SMS_Url = SMS_Url.Replace(Message_tag, Uri.EscapeDataString(SMSMessage))
                        'Final URL to Send SMS

                        Dim CP_URL As String
                        CP_URL = SMS_Url
                        s = CP_Webclient.UploadString(CP_URL, "POST")
                        End Using

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                    End Try
                End Sub
                ''' <summary>
                ''' Reads the same five columns with the same meaning as the Employee constructor;
                ''' without a Try block, a missing row throws to the caller.
                ''' </summary>
                Public Sub New()
                    Dim CP_API_Url As String = String.Empty
                    Dim CP_UN As String = String.Empty
                    Dim CP_SID As String = String.Empty
                    Dim CP_pwd As String = String.Empty
                    Dim ls_password As String
                    Dim lo_Table As New DataTable
                    Dim ls_SQLQuery As String

                    Dim UserName_tag, Pwd_tag, SenderID_tag As String
                    UserName_tag = "@un@"
                    Pwd_tag = "@pwd@"
                    SenderID_tag = "@sID@"

                    ls_SQLQuery = "SELECT sscText1, sscText2, sscText3 , sscText4 , sscYesNo1 " & _
                                  "FROM SystemSettingsChild " & _
                                  "WHERE sscID = " & eSettings.CustomerSMS

                    lo_Table = clsDataStore.Access.FillStatement(ls_SQLQuery)

                    If IsDBNull(lo_Table.Rows(0).Item("sscText1")) Then
                        CP_API_Url = ""
                    Else
                        CP_API_Url = lo_Table.Rows(0).Item("sscText1")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText2")) Then
                        CP_UN = ""
                    Else
                        CP_UN = lo_Table.Rows(0).Item("sscText2")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscText3")) Then
                        CP_pwd = ""
                    Else
                        If lo_Table.Rows(0).Item("sscText3") = "" Then
                            CP_pwd = ""
                        Else
                            ls_password = ClsEncryptDecrypt.Decrypt(lo_Table.Rows(0).Item("sscText3"))
                            CP_pwd = ls_password
                        End If
                    End If


                    If IsDBNull(lo_Table.Rows(0).Item("sscText4")) Then
                        CP_SID = ""
                    Else
                        CP_SID = lo_Table.Rows(0).Item("sscText4")
                    End If
                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo1")) Then
                        wb_CP_SmsEnabled = False
                    Else
                        wb_CP_SmsEnabled = lo_Table.Rows(0).Item("sscYesNo1")
                    End If

                    ' Only the account tags are filled; @mno@ and @msg@ wait for SendSMS.
                    CP_API_Url = CP_API_Url.Replace(UserName_tag, Uri.EscapeDataString(CP_UN))
                    CP_API_Url = CP_API_Url.Replace(Pwd_tag, Uri.EscapeDataString(CP_pwd))
                    CP_API_Url = CP_API_Url.Replace(SenderID_tag, Uri.EscapeDataString(CP_SID))
                    ws_CP_url = CP_API_Url
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Sends nothing over the network itself: it builds a wa.me link and hands it to the
        ''' system's default opener.
        ''' </summary>
        Public Class WhatsApp
            ''' <summary>
            ''' UseShellExecute lets a URL, not only a program file, be opened by whatever handler
            ''' the system has registered for it; the maximized window style is a request to that
            ''' handler. The call does not wait for the opened program.
            ''' </summary>
            Private Sub wp_ProcessInfo(ByVal ProcessName As String)
                Try
                    Dim ProcessObj As New System.Diagnostics.Process
                    Dim ProcessStartInfo As New System.Diagnostics.ProcessStartInfo

                    ProcessStartInfo.FileName = ProcessName

                    ProcessStartInfo.UseShellExecute = True
                    ProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized

                    ProcessObj.StartInfo = ProcessStartInfo
                    Dim lo_Process As System.Diagnostics.Process = Nothing
                    Try
                        lo_Process = System.Diagnostics.Process.Start(ProcessStartInfo)
                    Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
                        ' Mono's shell execute fails even where the desktop's opener is installed, so the URL
                        ' goes to xdg-open itself.
                        lo_Process = System.Diagnostics.Process.Start("xdg-open", """" & ProcessName & """")
                    End Try
                    ' Process.Start can return Nothing when the shell hands the link to a program
                    ' that is already running, hence the check before Dispose.
                    If lo_Process IsNot Nothing Then lo_Process.Dispose()
                    ProcessObj.Dispose()
                    ProcessStartInfo = Nothing
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ServiceDesk")
                End Try

            End Sub

            Public Sub SendWhatsApp(ByVal ToMobileNo As String, _
                               ByVal ToMessage As String)
                Dim SMS_Url As String = String.Empty

                Try
                    Dim CP_Webclient As New WebClient
                    Dim ls_WhatsApp_Url As String = String.Empty

                    ls_WhatsApp_Url = "https://wa.me/"
                    ls_WhatsApp_Url += ToMobileNo
                    ls_WhatsApp_Url += "/" & "?text=" & Uri.EscapeDataString(ToMessage)

                    wp_ProcessInfo(ls_WhatsApp_Url)

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                End Try
            End Sub


        End Class
    End Class


    ''' <summary>
    ''' Backs up the database into a configured folder, by zipping the database folder or by a
    ''' server-side backup depending on the edition.
    ''' </summary>
    Public Class Data
        ''' <summary>
        ''' Root folder for backups from sscText1 of the eSettings.Backup row; empty when not set.
        ''' </summary>
        Private ws_BackupPath As String
        Sub New()
            Dim ls_SQLQuery As String
            Try
                ls_SQLQuery = "SELECT sscText1 " & _
                              "FROM SystemSettingsChild " & _
                              "WHERE sscID = " & clsApp.eSettings.Backup

                ' Appending "" turns a Nothing result into an empty string, so later path checks
                ' get text rather than Nothing.
                ws_BackupPath = clsDataStore.Access.GetSingleValue(ls_SQLQuery) & ""
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub


        ''' <summary>
        ''' Directory.Exists returns False for an empty path, so an unset folder ends in the "not
        ''' set" box. Enterprise and Premium use the server-side backup; every other edition zips
        ''' the database folder.
        ''' </summary>
        Public Sub Backup()
            Try
                If Directory.Exists(ws_BackupPath) Then
                    If lg_Edition = enumEdition.Enterprise Or lg_Edition = enumEdition.Premium Then
                        wp_Backup_SQL()
                    Else
                        wp_Backup_Access()
                    End If

                Else
                    MsgBox("Backup path not set." & vbCrLf & "Kindly Contact Administrator.", MsgBoxStyle.Critical, "SalesTracker")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' Runs three steps in order: make a temporary folder under BackupPath, write and read back
        ''' a test file there, then remove the folder. The first step that returns False ends Verify
        ''' with False; an exception shows the box and the function returns its default, False.
        ''' </summary>
        Public Function Verify(ByVal BackupPath As String) As Boolean
            Dim lb_Status As Boolean
            Try
                lb_Status = wf_CreateDirectory_Backup(BackupPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If

                lb_Status = wf_MkNotePadFile_Backup(BackupPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Status = wf_DeleteDirectory_Backup(BackupPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If
                Verify = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Function


        ''' <summary>
        ''' Appends one line to BkTemp\ under the given folder, reads it back, then deletes the
        ''' file. It depends on Verify having created BkTemp first; without it StreamWriter throws,
        ''' the box shows and the result is False. The read-back check only shows a box on a
        ''' mismatch and does not change the result.
        ''' </summary>
        Private Function wf_MkNotePadFile_Backup(ByVal FilePath As String) As Boolean
            Dim f_FilePath As String
            Dim ls_FolderPath As String
            Dim ls_FileName As String
            Dim sw As System.IO.StreamWriter
            Try
                ls_FolderPath = FilePath
                ls_FileName = ls_FolderPath & "\BkTemp\" & "SalesTracker.txt"
                f_FilePath = ls_FileName

                If f_FilePath = "" Then Exit Function
                ' True opens the file in append mode, which also creates it when absent.
                sw = New System.IO.StreamWriter(f_FilePath, True)
                sw.WriteLine("SalesTracker Backup")
                sw.Close()
                wp_VerifyNotepadContent_Bup(FilePath)
                System.IO.File.Delete(f_FilePath)
                wf_MkNotePadFile_Backup = True

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                wf_MkNotePadFile_Backup = False
            End Try
        End Function


        ''' <summary>
        ''' Opens the test file written by wf_MkNotePadFile_Backup and compares its first line with
        ''' the exact text written there; a mismatch only shows a box.
        ''' </summary>
        Private Sub wp_VerifyNotepadContent_Bup(ByVal FilePath As String)
            Dim lf_FilePath As String = ""
            Dim lf_Content As String
            Dim sr As System.IO.StreamReader
            Try

                lf_FilePath = FilePath
                Dim lf_FilePath1 As String = lf_FilePath & "\BkTemp\" & "SalesTracker.txt"
                sr = System.IO.File.OpenText(lf_FilePath1)
                lf_Content = sr.ReadLine()

                If lf_Content = "SalesTracker Backup" Then

                    sr.Dispose()
                Else
                    sr.Dispose()
                    MsgBox("File not found", MsgBoxStyle.Critical, "SalesTracker")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            Finally
                sr = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' Zips every file of the database folder into a monthly subfolder of the backup root, with
        ''' the current date and time in the file name.
        ''' </summary>
        Private Sub wp_Backup_Access()
            Dim ls_CurrDate As String
            Dim ls_CurrTime As String
            Dim ls_BackupPath As String
            Dim ls_SourcePath As String
            Dim lo_Zip As ZipHelper
            Dim ls_BackupFileName As String

            Try
                ls_CurrDate = Date.Now.ToShortDateString
                ls_CurrTime = Date.Now.ToLongTimeString
                ls_SourcePath = wf_ReadINI_DBPath()

                lo_Zip = New ZipHelper()

                ' The INI path names the database file itself; removing that file name leaves its
                ' folder, which is what gets zipped. The Replace matches case exactly.
                ls_SourcePath = ls_SourcePath.Replace("\SalesTracker.mdb", "")

                ' In the "MMMM/yy" format the slash stands for the culture's date separator; where
                ' that separator is "/", it becomes "-", giving a folder named month name, hyphen,
                ' two-digit year.
                ls_BackupPath = ws_BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")

                If wp_CheckDirectory(ls_BackupPath) = False Then
                    wp_CreateDirectory(ls_BackupPath)
                End If

                ' Slashes would split the name into folders and colons are not allowed in Windows
                ' file names, so both become underscores; a long time such as "10:05:30 AM" turns
                ' into "10_05_30 AM".
                ls_CurrDate = ls_CurrDate.Replace("/", "_")
                ls_CurrTime = ls_CurrTime.Replace(":", "_")
                ls_BackupFileName = ls_BackupPath & "\" & "ST_Data_" & ls_CurrDate & "_" & ls_CurrTime & ".bup"

                wp_CheckValidFileName(ls_BackupFileName, ls_BackupFileName)

                ' Zips the whole folder with the pattern "*.*" and the recursion flag set, so
                ' subfolders are included.
                lo_Zip.AddFilesToZip(ls_BackupFileName, ls_SourcePath, "*.*", True, "")

                ' Success is judged only by whether the zip file now exists.
                If File.Exists(ls_BackupFileName) Then
                    MsgBox("Backup completed " & vbCrLf & "File Name: " & ls_BackupFileName, MsgBoxStyle.Information, "SalesTracker")
                Else
                    MsgBox("Backup Failed" & vbCrLf & "File Name: " & ls_BackupFileName, MsgBoxStyle.Critical, "SalesTracker")
                End If

                ls_CurrDate = Nothing
                ls_CurrTime = Nothing
                ls_BackupFileName = Nothing
                lo_Zip = Nothing
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' Runs a BACKUP DATABASE statement so the database server writes a .bak file into a
        ''' monthly subfolder of the backup root.
        ''' </summary>
        Private Sub wp_Backup_SQL()
            Dim ls_BackupFullPath As String
            Dim ls_SQLDBName As String
            Dim ls_FileName As String
            Dim ls_Query As String
            Dim ls_MonthYearFolder As String

            Try
                ls_MonthYearFolder = Format(Date.Today, "MMMM/yy").Replace("/", "-")
                ls_BackupFullPath = ws_BackupPath & "\" & ls_MonthYearFolder

                If wp_CheckDirectory(ls_BackupFullPath) = False Then
                    wp_CreateDirectory(ls_BackupFullPath)
                End If

                ls_SQLDBName = wf_ReadINI_SQLDBName()

                ' "yyyyMMMdd_hhmmss" uses a short month name and the 12-hour clock, so a backup at
                ' 3:05:09 PM ends in "_030509.bak".
                ls_FileName = ls_BackupFullPath & "\" & ls_SQLDBName & "_" & Format(Now(), "yyyyMMMdd_hhmmss") & ".bak"

                ' Inside the brackets "]" is doubled, and inside the N'...' literals "'" is
                ' doubled, so a database name such as ab'c stays part of the name instead of
                ' ending the literal. NOINIT appends to an existing backup file instead of
                ' overwriting it, and STATS = 10 reports progress every ten percent.
                ls_Query = "Backup Database[" & Replace(ls_SQLDBName & "", "]", "]]") & "] TO DISK = N'" & Replace(ls_FileName, "'", "''") & "' WITH NOFORMAT, NOINIT, NAME = N'" & _
                           Replace(ls_SQLDBName & "", "'", "''") & "-Full Database Backup', SKIP, NOREWIND, NOUNLOAD, STATS = 10"

                ' The statement runs on the database server, which resolves the file path on its
                ' own machine.
                clsDataStore.Access.UpdateStatement(ls_Query)

                ' File.Exists checks the path as this machine sees it, so the file is only found
                ' when client and server share that path, for example when the program runs on the
                ' server itself.
                If File.Exists(ls_FileName) Then
                    MsgBox("Backup Completed. " & vbCrLf & "File Name: " & ls_FileName, MsgBoxStyle.Information, "SalesTracker")
                Else
                    MsgBox("Backup Failed. " & vbCrLf & "File Name: " & ls_FileName, MsgBoxStyle.Critical, "SalesTracker")
                End If
            Catch ex As Exception
                ' Err.Number is filled from the caught exception; number 5 gets the server-only
                ' message, any other number is shown as a bare number.
                If Err.Number = 5 Then
                    MsgBox("Data backup failed Backup can be taken only from server. ", MsgBoxStyle.Critical, "SalesTracker")
                Else
                    MsgBox("errornumber" & Err.Number, MsgBoxStyle.Critical, "SalesTracker")
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Enterprise is refused with a box; every other edition goes to wp_Restore_Access.
        ''' </summary>
        Public Sub Restore()
            Try
                If lg_Edition = enumEdition.Enterprise Then
                    MsgBox("Restore option is not available in current edition." & vbCrLf & "Kindly Contact Administrator.", MsgBoxStyle.Critical, "SalesTracker")
                    Exit Sub
                Else
                    wp_Restore_Access()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' Thin wrapper over Directory.Exists that returns True only when the folder exists.
        ''' </summary>
        Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
            Try
                If System.IO.Directory.Exists(FilePath) = False Then
                    wp_CheckDirectory = False
                    Exit Function
                End If
                wp_CheckDirectory = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Function

        Private Function wp_CheckValidFileName(ByVal OldFileName As String, ByRef NewFileName As String) As String
            Dim ls_Name As String = ""
            Try

                OldFileName.Replace("&", " ")
                OldFileName.Replace("/", " ")
                OldFileName.Replace("*", " ")
                OldFileName.Replace(".", " ")
                OldFileName.Replace("(", " ")
                OldFileName.Replace(")", " ")
                OldFileName.Replace("@", " ")
                OldFileName.Replace("$", " ")
                NewFileName = OldFileName

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
            Return ls_Name
        End Function
    End Class

    Public Class Attachment
        Private ws_AttachmentPath As String
        Private wb_IsEnable As Boolean

        Public ReadOnly Property IsEnable() As Boolean
            Get
                Return wb_IsEnable
            End Get
        End Property
        Public ReadOnly Property Path() As String
            Get
                Return ws_AttachmentPath
            End Get
        End Property

        ''' <summary>
        ''' Shows a critical message box on every construction before anything else. Settings are
        ''' read only for a licence other than Free_Trial on the Enterprise edition; any other case
        ''' leaves an empty path and the feature disabled. A missing row makes Rows(0) throw, which
        ''' shows the box.
        ''' </summary>
        Sub New()
            Dim ls_SQLQuery As String
            Dim lo_Table As DataTable
            Try
                MsgBox("Galbetia dev" & vbCrLf & "Invalid Procedure", MsgBoxStyle.Critical, "SalesTracker")

                If lg_LicenseType <> eLicenseType.Free_Trial And lg_Edition = enumEdition.Enterprise Then
                    lo_Table = New DataTable
                    ls_SQLQuery = "SELECT sscText1,sscYesNo1 " & _
                                    "FROM SystemSettingsChild " & _
                                    "WHERE sscID = " & eSettings.Attachment

                    lo_Table = clsDataStore.Access.FillStatement(ls_SQLQuery)

                    If IsDBNull(lo_Table.Rows(0).Item("sscText1")) Then
                        ws_AttachmentPath = ""
                    Else
                        ws_AttachmentPath = lo_Table.Rows(0).Item("sscText1")
                    End If

                    If IsDBNull(lo_Table.Rows(0).Item("sscYesNo1")) Then
                        wb_IsEnable = False
                    Else
                        wb_IsEnable = lo_Table.Rows(0).Item("sscYesNo1")
                    End If
                Else
                    ws_AttachmentPath = ""
                    wb_IsEnable = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' Builds the stored path for the record, copies the file into C:\Temp\ST_DMS and opens it
        ''' with its default program. For any module other than Lead the path stays empty,
        ''' File.Exists is False, and the "moved or deleted" box shows.
        ''' </summary>
        Public Sub ViewFile(ByVal ModuleName As eAttachmentModule, ByVal ID As Long, ByVal FileName As String)
            Dim FilePath As String = ""
            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        FilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & FileName
                End Select
                If File.Exists(FilePath) = False Then
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SalesTracker")
                    Exit Sub
                End If

                If Not System.IO.Directory.Exists("C:\Temp\ST_DMS") Then
                    System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                End If
                ' The temp copy is looked up by file name alone: when a file of that name is
                ' already there, it is opened and the stored file is not copied again.
                If System.IO.File.Exists("C:\Temp\ST_DMS\" & FileName) Then
                    Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & FileName)
                    If lo_Process IsNot Nothing Then lo_Process.Dispose()
                Else
                    System.IO.File.Copy(FilePath, "C:\Temp\ST_DMS\" & FileName)
                    Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & FileName)
                    If lo_Process IsNot Nothing Then lo_Process.Dispose()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Copies a source file into the record's folder, creating that folder when missing. The
        ''' destination name is the last part after "\" in the source path. File.Copy does not
        ''' overwrite, so an existing file of the same name throws and ends in the box.
        ''' </summary>
        Public Sub AddFile(ByVal SourceFile_FullName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ls_DestFile_FullName As String = ""
            Dim ls_DestFile_Name, ls_SourceFile_FullName As String
            Dim li_Count As Integer
            Dim Split_Array() As String
            Dim Folder As String = ""
            ' These lines run before the Try block, so an exception here reaches the caller.
            Split_Array = Split(SourceFile_FullName, "\")
            li_Count = Split_Array.GetUpperBound(0)
            ls_DestFile_Name = Split_Array(li_Count)
            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_DestFile_FullName = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & ls_DestFile_Name
                        Folder = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID
                End Select
                If wp_CheckDirectory(Folder) = False Then
                    wp_CreateDirectory(Folder)
                End If
                ls_SourceFile_FullName = SourceFile_FullName
                System.IO.File.Copy(ls_SourceFile_FullName, ls_DestFile_FullName)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' Deletes one stored file; a missing file is a no-op. With no Try block, any other
        ''' failure, such as a locked file, reaches the caller.
        ''' </summary>
        Public Sub DeleteFile(ByVal ModuleName As eAttachmentModule, ByVal ID As Long, ByVal FileName As String)
            Dim ls_FilePath As String = ""

            Select Case ModuleName
                Case eAttachmentModule.Lead
                    ls_FilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & FileName
            End Select

            If System.IO.File.Exists(ls_FilePath) Then
                System.IO.File.Delete(ls_FilePath)
            End If

        End Sub

        ''' <summary>
        ''' Directory.Delete without the recursive flag throws when the folder still holds files,
        ''' and there is no Try block, so a record's files must be deleted before its folder.
        ''' </summary>
        Public Sub DeleteFolder(ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim Folder_Path As String = ""
            Select Case ModuleName
                Case eAttachmentModule.Lead
                    Folder_Path = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID
            End Select
            If wp_CheckDirectory(Folder_Path) Then
                System.IO.Directory.Delete(Folder_Path)
            End If
        End Sub

        ''' <summary>
        ''' Requires an existing ST_DMS folder under FolderPath, then runs five steps in order: make
        ''' DMSTemp, write a test file, read it back, delete the file, delete DMSTemp. The first
        ''' step that returns False ends Verify with False; an exception shows the box and gives the
        ''' default False.
        ''' </summary>
        Public Function Verify(ByVal FolderPath As String) As Boolean
            Dim lb_Status As Boolean
            Try
                If Not System.IO.Directory.Exists(FolderPath & "\ST_DMS") Then
                    Verify = False
                    Exit Function
                End If

                lb_Status = wf_CreateDirectory_DMS(FolderPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Status = wf_MkNotePadFile_DMS(FolderPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Status = wf_VerifyNotepadContent_DMS(FolderPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Status = wf_DelNotePadFile_DMS(FolderPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If
                lb_Status = wf_DeleteDirectory_DMS(FolderPath)
                If lb_Status = False Then
                    Verify = False
                    Exit Function
                End If
                Verify = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Function

        Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
            Try
                If System.IO.Directory.Exists(FilePath) = False Then
                    wp_CheckDirectory = False
                    Exit Function
                End If
                wp_CheckDirectory = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Function


        ''' <summary>
        ''' Appends the test line to ST_DMS\DMSTemp\ST.txt; DMSTemp must already exist, which the
        ''' preceding step in Verify ensures. A write failure shows the box and returns False.
        ''' </summary>
        Private Function wf_MkNotePadFile_DMS(ByVal FolderPath As String) As Boolean
            Dim f_FilePath As String
            Dim ls_FolderPath As String
            Dim ls_FileName As String
            Dim sw As System.IO.StreamWriter
            Try
                ls_FolderPath = FolderPath
                ls_FileName = ls_FolderPath & "\ST_DMS\DMSTemp\ST.txt"
                f_FilePath = ls_FileName

                If f_FilePath = "" Then
                    wf_MkNotePadFile_DMS = False
                    Exit Function
                End If
                sw = New System.IO.StreamWriter(f_FilePath, True)
                sw.WriteLine("ST DMS")
                sw.Close()

                wf_MkNotePadFile_DMS = True

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                wf_MkNotePadFile_DMS = False
            End Try
        End Function
        ''' <summary>
        ''' Declared without an As clause, so it returns an Object holding a Boolean, which Verify
        ''' compares with False. True only when the first line matches the text written.
        ''' </summary>
        Private Function wf_VerifyNotepadContent_DMS(ByVal FolderPath As String)
            Dim lf_FilePath As String = ""
            Dim lf_Content As String
            Dim sr As System.IO.StreamReader
            Try

                lf_FilePath = FolderPath
                Dim lf_FilePath1 As String = lf_FilePath & "\ST_DMS\DMSTemp\ST.txt"
                sr = System.IO.File.OpenText(lf_FilePath1)
                lf_Content = sr.ReadLine()

                If lf_Content = "ST DMS" Then
                    sr.Dispose()
                    wf_VerifyNotepadContent_DMS = True
                Else
                    sr.Dispose()
                    MsgBox("File not found", MsgBoxStyle.Critical, "SalesTracker")
                    wf_VerifyNotepadContent_DMS = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                wf_VerifyNotepadContent_DMS = False
            Finally
                sr = Nothing
            End Try
        End Function
        ''' <summary>
        ''' File.Delete does not fail for a missing file inside an existing folder, so this step
        ''' returns True unless the folder or the file cannot be reached.
        ''' </summary>
        Private Function wf_DelNotePadFile_DMS(ByVal FolderPath As String)
            Dim lf_FolderPath As String
            Dim lf_FilePath As String
            Try
                lf_FolderPath = FolderPath
                lf_FilePath = lf_FolderPath & "\ST_DMS\DMSTemp\ST.txt"
                System.IO.File.Delete(lf_FilePath)
                wf_DelNotePadFile_DMS = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                wf_DelNotePadFile_DMS = False
            End Try
        End Function

        ''' <summary>
        ''' Lead is the only member, so every Select Case over it has one branch and any other value
        ''' leaves the built path empty.
        ''' </summary>
        Public Enum eAttachmentModule As Long
            Lead = 1
        End Enum

    End Class

    ''' <summary>
    ''' Stores attachments on an FTP server, using the same ST_DMS/Enquiry/&lt;ID&gt; layout below
    ''' the configured URL and the same local C:\Temp\ST_DMS folder for viewing.
    ''' </summary>
    Public Class Attachment_S

        ''' <summary>
        ''' Server URL, user and decrypted password; Verify overwrites all three.
        ''' </summary>
        Private ws_Url, ws_UserID, ws_Password As String
        Private wb_IsEnable As Boolean

        Public ReadOnly Property IsEnable() As Boolean
            Get
                Return wb_IsEnable
            End Get
        End Property

        ''' <summary>
        ''' Reads the row for eSettings.Attachment_S: sscText1 URL, sscText2 user, sscText3 stored
        ''' password, sscYesNo1 enable flag. Unlike Attachment, there is no edition or licence
        ''' check. A missing row shows the box and leaves the fields as declared.
        ''' </summary>
        Sub New()
            Dim ls_SQLQuery As String
            Dim lo_Table As DataTable
            Try
                lo_Table = New DataTable
                ls_SQLQuery = "SELECT sscText1,sscText2,sscText3,sscYesNo1 " & _
                                "FROM SystemSettingsChild " & _
                                "WHERE sscID = " & eSettings.Attachment_S

                lo_Table = clsDataStore.Access.FillStatement(ls_SQLQuery)

                If IsDBNull(lo_Table.Rows(0).Item("sscText1")) Then
                    ws_Url = ""
                Else
                    ws_Url = lo_Table.Rows(0).Item("sscText1")
                End If

                If IsDBNull(lo_Table.Rows(0).Item("sscText2")) Then
                    ws_UserID = ""
                Else
                    ws_UserID = lo_Table.Rows(0).Item("sscText2")
                End If

                If IsDBNull(lo_Table.Rows(0).Item("sscText3")) Then
                    ws_Password = ""
                Else
                    If lo_Table.Rows(0).Item("sscText3") = "" Then
                        ws_Password = ""
                    Else
                        ws_Password = ClsEncryptDecrypt.Decrypt(lo_Table.Rows(0).Item("sscText3"))
                    End If
                End If

                If IsDBNull(lo_Table.Rows(0).Item("sscYesNo1")) Then
                    wb_IsEnable = False
                Else
                    wb_IsEnable = lo_Table.Rows(0).Item("sscYesNo1")
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub


        ''' <summary>
        ''' Makes sure ST_DMS/Enquiry and then its &lt;ID&gt; subfolder exist, one MKD each, then
        ''' uploads the file under its own name. Exceptions are rethrown, so the caller must handle
        ''' them.
        ''' </summary>
        Public Sub AddFile(ByVal FileFullName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim file1 As String
            Dim inStream As IO.Stream = Nothing
            Dim outStream As FileStream = Nothing
            Dim outRequest As FtpWebRequest
            Dim outResponse As FtpWebResponse = Nothing
            Dim DirPath As String = String.Empty
            Try

                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        DirPath = ws_Url & "/ST_DMS/Enquiry"
                End Select

                ' A failed probe is read as a missing folder and answered with MKD; if the MKD
                ' also fails, its WebException shows the box and is rethrown.
                If wf_CheckDirectoryOnFTP(DirPath) = False Then
                    outRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
                    outRequest.Method = "MKD"
                    outRequest.Credentials = New NetworkCredential(ws_UserID, ws_Password)
                    outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                    outResponse.Close()
                    outResponse = Nothing
                End If
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        DirPath = ws_Url & "/ST_DMS/Enquiry/" & ID
                End Select
                If wf_CheckDirectoryOnFTP(DirPath) = False Then
                    outRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
                    outRequest.Method = "MKD"
                    outRequest.Credentials = New NetworkCredential(ws_UserID, ws_Password)
                    outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                    outResponse.Close()
                    outResponse = Nothing
                End If
                ' The remote name is the file-name part of the local path.
                Dim path As String = DirPath & "/" & System.IO.Path.GetFileName(FileFullName)
                outRequest = CType(FtpWebRequest.Create(path), FtpWebRequest)
                outRequest.Method = "STOR"
                outRequest.Credentials = New NetworkCredential(ws_UserID, ws_Password)
                outRequest.Proxy = Nothing
                ' inStream is the upload stream to the server and outStream the local file being
                ' read. FileShare.ReadWrite lets the file be read even while another program has
                ' it open for writing.
                inStream = outRequest.GetRequestStream()
                file1 = FileFullName
                outStream = IO.File.Open(file1, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                ' Buffer(1024) holds 1025 bytes because VB array bounds are inclusive; the loop
                ' copies until Read returns 0.
                Dim Buffer(1024) As [Byte]
                Dim BytesRead As Integer
                Do
                    BytesRead = outStream.Read(Buffer, 0, Buffer.Length)
                    If BytesRead = 0 Then
                        Exit Do
                    End If
                    inStream.Write(Buffer, 0, BytesRead)
                Loop While True
                ' Closing the upload stream ends the transfer; GetResponse then returns the
                ' server's completion reply or throws a WebException.
                inStream.Close()
                outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                Exit Sub
            Catch ex As UriFormatException
                Throw ex
            Catch ex As IO.IOException
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                Throw ex
            Catch ex As WebException
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                Throw ex
            Finally
                ' The Finally block closes whatever was opened, also after a rethrow.
                If Not outResponse Is Nothing Then
                    outResponse.Close()
                End If
                If Not outStream Is Nothing Then
                    outStream.Close()
                End If
                If Not inStream Is Nothing Then
                    inStream.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Probes the file's URL with a directory listing; any error there skips the delete without
        ''' notice. Otherwise sends DELE, and errors from that are rethrown to the caller.
        ''' </summary>
        Public Sub DeleteFile(ByVal FileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim outRequest As FtpWebRequest
            Dim outResponse As FtpWebResponse = Nothing
            Dim DirPath As String = String.Empty

            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        DirPath = ws_Url & "/ST_DMS/Enquiry/" & ID
                End Select
                If wf_CheckDirectoryOnFTPDel(DirPath & "/" & FileName) Then
                    outRequest = CType(FtpWebRequest.Create(DirPath & "/" & FileName), FtpWebRequest)
                    outRequest.Method = "DELE"
                    outRequest.Credentials = New NetworkCredential(ws_UserID, ws_Password)
                    outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                    outRequest = Nothing
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If Not outResponse Is Nothing Then
                    outResponse.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Probes the folder and sends RMD only when the probe succeeds. With no Try block, an RMD
        ''' failure reaches the caller.
        ''' </summary>
        Public Sub DeleteFolder(ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim outRequest As FtpWebRequest
            Dim outResponse As FtpWebResponse = Nothing
            Dim DirPath As String = String.Empty
            Select Case ModuleName
                Case eAttachmentModule.Lead
                    DirPath = ws_Url & "/ST_DMS/Enquiry/" & ID
            End Select

            If wf_CheckDirectoryOnFTP(DirPath) Then
                outRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
                outRequest.Method = "RMD"
                outRequest.Credentials = New NetworkCredential(ws_UserID, ws_Password)
                outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
            End If
        End Sub
        ''' <summary>
        ''' Opens an existing local copy by file name; otherwise downloads the file first. Errors
        ''' rethrown by the download end in the box here.
        ''' </summary>
        Public Sub ViewFile(ByVal FileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Try
                Dim Path As String = "C:\Temp\ST_DMS\" & FileName
                If System.IO.File.Exists(Path) Then
                    Dim lo_Process As Process = Process.Start(Path)
                    If lo_Process IsNot Nothing Then lo_Process.Dispose()
                Else
                    wp_Download_File_From_FTP(FileName, ModuleName, ID)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Downloads the record's file into C:\Temp\ST_DMS and opens it with its default program.
        ''' </summary>
        Private Sub wp_Download_File_From_FTP(ByVal ViewFileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ld_UName As String
            Dim ld_PWD As String
            Dim ld_URI As String
            Dim inStream As IO.Stream = Nothing
            Dim outStream As FileStream = Nothing
            Dim outReader As StreamReader = Nothing
            Try
                ld_URI = ws_Url
                ld_PWD = ws_Password
                ld_UName = ws_UserID
                ' "Not Defined" in any of the three settings stops with a box before any request
                ' is made.
                If ld_UName = "Not Defined" Or ld_PWD = "Not Defined" Or ld_URI = "Not Defined" Then
                    MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Download Path", MsgBoxStyle.Information, "SalesTracker")
                    Exit Sub
                End If

                If Not System.IO.Directory.Exists("C:\Temp\ST_DMS") Then
                    System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                End If
                ' If the file appeared locally meanwhile, it is opened and no download happens.
                If System.IO.File.Exists("C:\Temp\ST_DMS\" & ViewFileName) Then
                    Dim lo_Process As Process = Process.Start("C:\Temp\ST_DMS\" & ViewFileName)
                    If lo_Process IsNot Nothing Then lo_Process.Dispose()
                    Exit Sub
                End If
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ld_URI = ld_URI & "/ST_DMS/Enquiry/" & ID & "/" & ViewFileName
                End Select
                ' Method is not set, so the request uses the FtpWebRequest default, a file
                ' download.
                Dim outRequest As FtpWebRequest = CType(FtpWebRequest.Create(ld_URI), FtpWebRequest)
                outRequest.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                Dim outResponse As FtpWebResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                inStream = outResponse.GetResponseStream()
                ' File.Create overwrites any file of the same name.
                outStream = IO.File.Create("C:\Temp\ST_DMS\" & ViewFileName)
                Dim Buffer(1024) As [Byte]
                Dim BytesRead As Integer
                Do
                    BytesRead = inStream.Read(Buffer, 0, Buffer.Length)
                    If BytesRead = 0 Then
                        Exit Do
                    End If
                    outStream.Write(Buffer, 0, BytesRead)
                Loop While True
                outStream.Flush()
                outStream.Close()
                Dim lo_Started As Process = Process.Start("C:\Temp\ST_DMS\" & ViewFileName)
                If lo_Started IsNot Nothing Then lo_Started.Dispose()
            Catch ex As UriFormatException
                Throw ex
            Catch ex As WebException
                Throw ex
            Catch ex As IO.IOException
                Throw ex
            Finally
                If Not outReader Is Nothing Then
                    outReader.Close()
                ElseIf Not inStream Is Nothing Then
                    inStream.Close()
                End If
                If Not outStream Is Nothing Then
                    outStream.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Stores the given URL, user and password in the instance before testing, so the object
        ''' keeps these values afterwards whatever the outcome. Returns False at once when
        ''' &lt;Url&gt;/ST_DMS cannot be reached; an exception from a later step shows the box and
        ''' returns the default False.
        ''' </summary>
        Public Function Verify(ByVal Url As String, _
                               ByVal UserID As String, _
                               ByVal Password As String) As Boolean

            Try
                ws_Url = Url
                ws_UserID = UserID
                ws_Password = Password
                If wf_CheckDirectoryOnFTP(Url & "/ST_DMS") Then
                    ' The order matters: the local file must exist before upload, the remote copy
                    ' is read back before it is deleted, and the remote DMSTemp folder is removed
                    ' only after its file is gone; the local file and folder are cleaned up last.
                    wp_CreateDirectory_FTP("C:\temp\ST_DMS")
                    wp_MkNotePadFile_FTP()
                    wp_Upload_File_On_FTP(System.IO.Path.GetFileName("C:\temp\ST_DMS\SalesTracker.txt"))
                    wp_DwnldFileFrmFTP("ST.txt")
                    wp_DeleteFileFrom_FTP("ST.txt")
                    wp_DeleteDirectoryFrom_FTP()
                    System.IO.File.Delete("C:\temp\ST_DMS\ST.txt")
                    wp_DeleteDirectory_FTP("C:\temp\ST_DMS")
                    Verify = True
                Else
                    Verify = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Function
        ''' <summary>
        ''' Appends the test line to C:\temp\ST_DMS\ST.txt. Windows paths ignore case, so this is
        ''' the same folder as C:\Temp\ST_DMS used elsewhere in the class.
        ''' </summary>
        Private Sub wp_MkNotePadFile_FTP()
            Try
                Dim ls_FolderPath As String
                Dim ls_FileName As String
                Dim sw As System.IO.StreamWriter
                ls_FolderPath = "C:\temp\ST_DMS"
                ls_FileName = ls_FolderPath & "\ST.txt"
                Dim f_FilePath As String = ls_FileName

                If f_FilePath = "" Then
                    Exit Sub
                End If
                sw = New System.IO.StreamWriter(f_FilePath, True)
                sw.WriteLine("ST DMS")
                sw.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
        End Sub
        ''' <summary>
        ''' Creates ST_DMS/DMSTemp on the server when the probe finds nothing, then uploads the
        ''' local C:\temp\ST_DMS\ST.txt to DMSTemp/ST.txt, using the same stream copy as AddFile.
        ''' </summary>
        Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)
            Dim file1 As String
            Dim inStream As IO.Stream = Nothing
            Dim outStream As FileStream = Nothing
            Dim outRequest As FtpWebRequest
            Dim outResponse As FtpWebResponse = Nothing
            Dim DirPath As String = String.Empty
            Try

                Dim ld_UName As String = ws_UserID
                Dim ld_PWD As String = ws_Password
                Dim ld_URI As String = ws_Url
                ' Runs only when none of the three settings holds the text "Not Defined";
                ' otherwise a box asks for the settings to be checked.
                If ld_UName <> "Not Defined" And ld_PWD <> "Not Defined" And ld_URI <> "Not Defined" Then
                    DirPath = ld_URI & "/ST_DMS/DMSTemp"

                    If wf_CheckDirectoryOnFTP(DirPath) = False Then
                        outRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
                        outRequest.Method = "MKD"
                        outRequest.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                        outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                        outResponse.Close()
                        outResponse = Nothing
                    End If

                    Dim path As String = DirPath & "/ST.txt"
                    outRequest = CType(FtpWebRequest.Create(path), FtpWebRequest)
                    outRequest.Method = "STOR"
                    outRequest.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                    outRequest.Proxy = Nothing
                    inStream = outRequest.GetRequestStream()
                    file1 = "C:\temp\ST_DMS\ST.txt"
                    ' Opened with the default sharing, so the file must not be held open by
                    ' another writer.
                    outStream = IO.File.Open(file1, IO.FileMode.Open)
                    Dim Buffer(1024) As [Byte]
                    Dim BytesRead As Integer
                    Do
                        BytesRead = outStream.Read(Buffer, 0, Buffer.Length)
                        If BytesRead = 0 Then
                            Exit Do
                        End If
                        inStream.Write(Buffer, 0, BytesRead)
                    Loop While True
                    inStream.Close()
                    outResponse = CType(outRequest.GetResponse(), FtpWebResponse)

                Else
                    MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Upload Path", MsgBoxStyle.Information, "SalesTracker")
                End If
            Catch ex As UriFormatException
                Throw ex
            Catch ex As IO.IOException
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                Throw ex
            Catch ex As WebException
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                Throw ex
            Finally
                If Not outResponse Is Nothing Then
                    outResponse.Close()
                End If
                If Not outStream Is Nothing Then
                    outStream.Close()
                End If
                If Not inStream Is Nothing Then
                    inStream.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Downloads a file from ST_DMS/DMSTemp into C:\Temp\ST_DMS, creating the local folder when
        ''' needed; an existing local file of that name is overwritten. Errors are rethrown to
        ''' Verify.
        ''' </summary>
        Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)
            Dim ld_UName As String
            Dim ld_PWD As String
            Dim ld_URI As String
            Dim inStream As IO.Stream = Nothing
            Dim outStream As FileStream = Nothing
            Dim outReader As StreamReader = Nothing
            Try

                ld_UName = ws_UserID
                ld_PWD = ws_Password
                ld_URI = ws_Url

                If ld_UName = "Not Defined" Or ld_PWD = "Not Defined" Or ld_URI = "Not Defined" Then
                    MsgBox("Please verify the settings for" & vbCrLf & " - UserID" & vbCrLf & " - Password" & vbCrLf & " - Download Path", MsgBoxStyle.Information, "SalesTracker")
                    Exit Sub
                End If
                If Not System.IO.Directory.Exists("C:\Temp\ST_DMS") Then
                    System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                End If
                ld_URI = ld_URI & "/ST_DMS/DMSTemp/" & ls_ViewFileName

                Dim outRequest As FtpWebRequest = CType(FtpWebRequest.Create(ld_URI), FtpWebRequest)
                outRequest.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                Dim outResponse As FtpWebResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                inStream = outResponse.GetResponseStream()
                outStream = IO.File.Create("C:\Temp\ST_DMS\" & ls_ViewFileName)
                Dim Buffer(1024) As [Byte]
                Dim BytesRead As Integer
                Do
                    BytesRead = inStream.Read(Buffer, 0, Buffer.Length)
                    If BytesRead = 0 Then
                        Exit Do
                    End If
                    outStream.Write(Buffer, 0, BytesRead)
                Loop While True
                outStream.Flush()
                outStream.Close()

            Catch ex As UriFormatException
                Throw ex
            Catch ex As WebException
                Throw ex
            Catch ex As IO.IOException
                Throw ex
            Finally
                If Not outReader Is Nothing Then
                    outReader.Close()
                ElseIf Not inStream Is Nothing Then
                    inStream.Close()
                End If
                If Not outStream Is Nothing Then
                    outStream.Close()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Probes the file in ST_DMS/DMSTemp with a listing and sends DELE only when the probe
        ''' succeeds; errors from DELE are rethrown.
        ''' </summary>
        Private Sub wp_DeleteFileFrom_FTP(ByVal FileName As String)
            Dim ld_UName As String
            Dim ld_PWD As String
            Dim ld_URI As String
            Dim DirPath As String
            Dim outResponse As FtpWebResponse = Nothing
            Dim outRequest As FtpWebRequest
            DirPath = String.Empty
            Try

                ld_UName = ws_UserID
                ld_PWD = ws_Password
                ld_URI = ws_Url
                DirPath = ld_URI & "/ST_DMS/DMSTemp"

                If wf_CheckDirectoryOnFTPDel(DirPath & "/" & FileName) Then
                    outRequest = CType(FtpWebRequest.Create(DirPath & "/" & FileName), FtpWebRequest)
                    outRequest.Method = "DELE"
                    outRequest.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                    outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                    outRequest = Nothing
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If Not outResponse Is Nothing Then
                    outResponse.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Removes ST_DMS/DMSTemp with RMD after a successful probe; Verify calls it right after
        ''' the test file has been deleted.
        ''' </summary>
        Private Sub wp_DeleteDirectoryFrom_FTP()
            Dim ld_UName As String
            Dim ld_PWD As String
            Dim ld_URI As String
            Dim DirPath As String
            Dim outResponse As FtpWebResponse = Nothing
            Dim outRequest As FtpWebRequest
            DirPath = String.Empty
            Try

                ld_UName = ws_UserID
                ld_PWD = ws_Password
                ld_URI = ws_Url
                DirPath = ld_URI & "/ST_DMS/DMSTemp"

                If wf_CheckDirectoryOnFTPDel(DirPath) Then
                    outRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
                    outRequest.Method = "RMD"
                    outRequest.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                    outResponse = CType(outRequest.GetResponse(), FtpWebResponse)
                    outRequest = Nothing
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If Not outResponse Is Nothing Then
                    outResponse.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Sends a directory listing (NLST) for the given URL and returns True when a reply comes
        ''' back without an exception. Used on both file and folder URLs; any exception, including a
        ''' failed login, gives False.
        ''' </summary>
        Private Function wf_CheckDirectoryOnFTPDel(ByVal DirPath As String) As Boolean
            Dim ld_UName As String
            Dim ld_PWD As String
            Dim lb_Result As Boolean = True
            Dim ftpResFunc As FtpWebResponse = Nothing
            Try
                ld_UName = ws_UserID
                ld_PWD = ws_Password
                Dim checkFTP As FtpWebRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
                checkFTP.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                checkFTP.Method = WebRequestMethods.Ftp.ListDirectory
                ftpResFunc = CType(checkFTP.GetResponse, FtpWebResponse)

            Catch ex As Exception
                lb_Result = False
            Finally
                If Not ftpResFunc Is Nothing Then
                    ftpResFunc.Close()
                End If

            End Try
            Return lb_Result
        End Function

        ''' <summary>
        ''' Sends a PWD request to the given URL and returns True when a reply comes back without an
        ''' exception; any exception, including a failed login or a bad URL, gives False.
        ''' </summary>
        Private Function wf_CheckDirectoryOnFTP(ByVal DirPath As String) As Boolean
            Dim ld_UName As String
            Dim ld_PWD As String
            Dim lb_Result As Boolean = True
            Dim ftpResFunc As FtpWebResponse = Nothing
            Try
                ld_UName = ws_UserID
                ld_PWD = ws_Password
                Dim checkFTP As FtpWebRequest = CType(FtpWebRequest.Create(DirPath), FtpWebRequest)
                checkFTP.Credentials = New NetworkCredential(ld_UName, ld_PWD)
                checkFTP.Method = WebRequestMethods.Ftp.PrintWorkingDirectory
                ftpResFunc = CType(checkFTP.GetResponse, FtpWebResponse)

            Catch ex As Exception
                lb_Result = False
            Finally
                If Not ftpResFunc Is Nothing Then
                    ftpResFunc.Close()
                End If

            End Try
            Return lb_Result
        End Function

        Public Enum eAttachmentModule As Long
            Lead = 1
        End Enum

    End Class

    ''' <summary>
    ''' Builds numeric one-time codes from cryptographic random digits.
    ''' </summary>
    Public Class OTP
        ''' <summary>
        ''' The first digit comes from wf_SecureNext(1, 5), so it is 1 to 4; each further digit
        ''' comes from wf_SecureNext(0, 9), so it is 0 to 8. The leading digit is never 0, so the
        ''' result has exactly Length digits. Length 0 or less skips the loop and returns 0. Length
        ''' 19 still fits in a Long, but Length 20 overflows, the box shows and the function returns
        ''' Nothing, which is 0.
        ''' </summary>
        Public Function GetOTP_Number(ByVal Length As Long) As Long
            Dim OTP_Result As Long
            Try
                For I As Integer = 0 To Length - 1
                    If I = 0 Then
                        OTP_Result = wf_SecureNext(1, 5)
                    Else
                        ' The & joins the number and the new digit as text and the result converts
                        ' back to Long: 3 & 7 gives "37", which becomes 37.
                        OTP_Result = OTP_Result & wf_SecureNext(0, 9)
                    End If
                Next
                Return OTP_Result
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns a value from MinValue up to MaxValue - 1: four random bytes form an unsigned
        ''' 32-bit number, the remainder after dividing by the span is added to MinValue. Example:
        ''' (1, 5) takes the remainder modulo 4, giving 0 to 3, then 1 to 4. Equal bounds make the
        ''' span 0 and the Mod throws a DivideByZeroException.
        ''' </summary>
        Private Shared Function wf_SecureNext(ByVal MinValue As Integer, ByVal MaxValue As Integer) As Integer
            Dim lo_Bytes(3) As Byte
            ' A new generator is made and disposed on each call.
            Using lo_Rng As New System.Security.Cryptography.RNGCryptoServiceProvider
                lo_Rng.GetBytes(lo_Bytes)
            End Using
            Return MinValue + CInt(BitConverter.ToUInt32(lo_Bytes, 0) Mod CUInt(MaxValue - MinValue))
        End Function
    End Class

End Class
