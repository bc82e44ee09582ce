' Sets up the enquiry form's pass-through properties and the column layout of its DataGridView
' grids. The five grids styled here must already have their columns created, since every column is
' reached by index and an index past the end throws. The header font is set first, then each
' column is hidden or given header text, width, read-only state and left alignment. Some columns
' appear or stay hidden depending on the value of lg_Edition. Each styling method reports any
' exception in a critical message box instead of passing it to the caller.
Imports SpinSoftKey
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.IO.File
Imports System.Drawing.Printing
Imports Infragistics.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security.Cryptography
Imports ZipHelper

Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Pass-through property over the form field ls_callingfrm. It stores and returns the string
    ''' exactly as given, with no check that it names a real form.
    ''' </summary>
    Property CallingFrm() As String
        Get
            CallingFrm = ls_callingfrm
        End Get
        Set(ByVal Value As String)
            ls_callingfrm = Value
        End Set
    End Property
    ''' <summary>
    ''' Pass-through over ll_RemindEnqID. Nothing here validates the value, so zero or a negative
    ''' number is stored as given.
    ''' </summary>
    Property Remind_EnquiryNo() As Long
        Get
            Remind_EnquiryNo = ll_RemindEnqID
        End Get
        Set(ByVal Value As Long)
            ll_RemindEnqID = Value
        End Set
    End Property
    ''' <summary>
    ''' This and the three private properties below are plain wrappers over the ws_rt* fields.
    ''' Writing the property and writing the field directly have the same effect, because no setter
    ''' adds logic.
    ''' </summary>
    Private Property pRtName() As String
        Get
            pRtName = ws_rtName
        End Get
        Set(ByVal Value As String)
            ws_rtName = Value
        End Set
    End Property
    Private Property pRtAddress() As String
        Get
            pRtAddress = ws_rtAddress
        End Get
        Set(ByVal Value As String)
            ws_rtAddress = Value
        End Set
    End Property
    Private Property pRtContact() As String
        Get
            pRtContact = ws_rtContact
        End Get
        Set(ByVal Value As String)
            ws_rtContact = Value
        End Set
    End Property

    Private Property pRtTaxNo() As String
        Get
            pRtTaxNo = ws_rtTaxNo
        End Get
        Set(ByVal Value As String)
            ws_rtTaxNo = Value
        End Set
    End Property


    ''' <summary>
    ''' Lays out grdNewEnquiry, grdProductDetail, grdAttachment, grdLink and grdFTP in that order,
    ''' inside a single Try. If any grid has fewer columns than an index used below, the exception
    ''' stops all later grids from being styled. For example, a short grdProductDetail leaves
    ''' grdAttachment, grdLink and grdFTP with their default headers. The error text is then shown
    ''' once.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            ' Only the main lead grid gets a bold header font. The other three get regular Tahoma
            ' 9 pt, and grdLink's header font is not changed here.
            grdNewEnquiry.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdProductDetail.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            grdAttachment.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            grdFTP.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)

            ' Lead grid layout. Columns 0, 1, 4, 5, 6 and 11 are always shown, and column 10 only
            ' when lg_Edition is 5. For edition 5 the visible widths add up to
            ' 120+90+200+180+150+120+120 = 980 pixels. For any other edition they add up to 860.
            With grdNewEnquiry
                .Columns(0).HeaderText = "Lead No."
                .Columns(0).Width = 120
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 90
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Hidden columns stay in the grid's column collection, so code that reads them by
                ' index from the selected row still finds their values.
                .Columns(2).Visible = False

                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Name"
                .Columns(4).Width = 200
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Contact Person"
                .Columns(5).Width = 180
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Amount"
                .Columns(6).Width = 150
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).Visible = False

                .Columns(8).Visible = False
                .Columns(9).Visible = False
                ' The Team column is the only edition-dependent column in this grid. Any
                ' lg_Edition other than 5 hides column 10 rather than removing it, so the indexes
                ' of later columns do not shift.
                If lg_Edition = 5 Then
                    .Columns(10).HeaderText = "Team"
                    .Columns(10).Width = 120
                    .Columns(10).ReadOnly = True
                    .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(10).Visible = False
                End If
                .Columns(11).HeaderText = "Assigned To"
                .Columns(11).Width = 120
                .Columns(11).ReadOnly = True
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            'product
            With grdProductDetail

                ' The first three product columns are hidden, so column 3 (Product Name) is the
                ' first one the user sees.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Product Name"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).Visible = False

                ' Brand shows for editions 4, 5 and 7. For example, lg_Edition = 3 hides Brand but
                ' still shows Model, because the Model test below excludes only 1 and 2. `Or`
                ' evaluates every comparison here, which has no side effects on a plain variable.
                If lg_Edition = 5 Or lg_Edition = 4 Or lg_Edition = 7 Then
                    .Columns(5).HeaderText = "Brand"
                    .Columns(5).Width = 150
                    .Columns(5).Resizable = DataGridViewTriState.True
                    .Columns(5).ReadOnly = True
                    .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(5).Visible = False
                End If

                ' Model is hidden only for editions 1 and 2, the reverse of the Brand test.
                ' Edition 1 or 2 therefore shows neither column, and editions 4, 5 and 7 show
                ' both.
                If lg_Edition = 1 Or lg_Edition = 2 Then
                    .Columns(6).Visible = False
                Else
                    .Columns(6).HeaderText = "Model"
                    .Columns(6).Width = 150
                    .Columns(6).Resizable = DataGridViewTriState.True
                    .Columns(6).ReadOnly = True
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                ' Qty, Rate, Amount and Description are shown for every edition. Amount (150) is
                ' wider than Qty and Rate (90 each).
                .Columns(7).HeaderText = "Qty"
                .Columns(7).Width = 90
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Rate"
                .Columns(8).Width = 90
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(9).HeaderText = "Amount"
                .Columns(9).Width = 150
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).ReadOnly = True
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(10).HeaderText = "Description"
                .Columns(10).Width = 150
                .Columns(10).Resizable = DataGridViewTriState.True
                .Columns(10).ReadOnly = True
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(11).Visible = False

            End With

            'attachment
            With grdAttachment
                ' grdAttachment and grdFTP get the same layout, column for column. A change to one
                ' usually needs the same change to the other to keep the two tabs alike.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 90
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "File Name"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 400
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Visible = False
                .Columns(6).Visible = False

                ' Document Type appears only for edition 5, matching the Team column on the lead
                ' grid. Other editions hide it, which leaves Date, File Name and Notes visible.
                If lg_Edition = 5 Then
                    .Columns(7).HeaderText = "Document Type"
                    .Columns(7).ReadOnly = True
                    .Columns(7).Resizable = DataGridViewTriState.True
                    .Columns(7).Width = 210
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(7).Visible = False
                End If

                .Columns(8).HeaderText = "Notes"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 300
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(9).Visible = False
                .Columns(10).Visible = False

            End With

            'link
            With grdLink
                ' The link grid shows File Path as well as File Name, and it has no
                ' edition-dependent column. Column 8 is the highest index touched here, so this
                ' grid needs at least nine columns.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 90
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "File Path"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 220
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "File Name"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 180
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).Visible = False

                .Columns(7).HeaderText = "Remarks"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 300
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).Visible = False

            End With

            'ftp
            With grdFTP
                ' Same layout as grdAttachment: columns 0 to 2, 5, 6, 9 and 10 are hidden, and
                ' Document Type depends on lg_Edition being 5.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 90
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "File Name"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 400
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Visible = False
                .Columns(6).Visible = False


                ' Repeats the edition 5 test used for grdAttachment. Column 7 is hidden, not
                ' removed, for other editions, so Notes stays at index 8.
                If lg_Edition = 5 Then
                    .Columns(7).HeaderText = "Document Type"
                    .Columns(7).ReadOnly = True
                    .Columns(7).Resizable = DataGridViewTriState.True
                    .Columns(7).Width = 210
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(7).Visible = False
                End If

                .Columns(8).HeaderText = "Notes"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 300
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(9).Visible = False
                .Columns(10).Visible = False

            End With

        Catch ex As Exception
            ' Shows the exception and returns normally, so the form keeps loading with whatever
            ' styling was applied before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Lays out grdLeadContact, which needs at least ten columns. Columns 0 to 2 and 9 are hidden,
    ''' and columns 3 to 8 (Name to Address) are each 150 pixels wide.
    ''' </summary>
    Private Sub wp_AddTableStyleLeadContact()
        ' The wait cursor is set before the Try and reset after the End Try. A caught exception
        ' therefore still reaches the reset line.
        Me.Cursor = Cursors.WaitCursor
        Try
            grdLeadContact.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            With grdLeadContact
                ' The hidden columns still get header text, width and alignment. These settings
                ' only take effect if some other code makes the column visible again.
                .Columns(0).Visible = False
                .Columns(0).HeaderText = "LCDetailStaticID"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Visible = False
                .Columns(1).HeaderText = "enqID"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).Visible = False
                .Columns(2).HeaderText = "lConID"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Name"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Designation"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Mobile No"
                .Columns(5).Width = 150
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Telephone No"
                .Columns(6).Width = 150
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Email"
                .Columns(7).Width = 150
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Address"
                .Columns(8).Width = 150
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Column 9 is hidden without any other settings, unlike columns 0 to 2.
                .Columns(9).Visible = False


            End With

        Catch ex As Exception
            ' The exception is reported here, and control continues to the cursor reset below
            ' rather than leaving the method early.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Resets to the arrow cursor, not to whatever cursor the form had before this method ran.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
