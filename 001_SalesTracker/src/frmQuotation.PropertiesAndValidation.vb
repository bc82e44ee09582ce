' Backs the quotation form with simple wrapped fields, a pre-save check of its required inputs and
' a lookup of the next quotation number. The validation runs its checks in a fixed order and stops
' at the first failure, marking that control through the error provider, selecting the tab that
' holds it and returning False. Each check that passes clears its earlier error mark. The number
' lookup reads the last stored quotation number and leaves the next one in wl_QuotationNumber.
Imports Infragistics.Win.UltraWinTabControl
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Variables"
    ''' <summary>
    ''' The enum is kept in ll_CalledMenu and cast back to CallingMenuList on each read.
    ''' </summary>
    Public Property CallingMenu() As CallingMenuList
        Get
            Return CType(ll_CalledMenu, CallingMenuList)
        End Get
        Set(ByVal value As CallingMenuList)
            ll_CalledMenu = value
        End Set
    End Property
    Private Property pRtName() As String
        Get
            Return ws_rtName
        End Get

        Set(ByVal Value As String)
            ws_rtName = Value
        End Set
    End Property
    Private Property pRtAddress() As String
        Get
            Return ws_rtAddress
        End Get

        Set(ByVal Value As String)
            ws_rtAddress = Value
        End Set
    End Property
    Private Property pRtContact() As String
        Get
            Return ws_rtContact
        End Get

        Set(ByVal Value As String)
            ws_rtContact = Value
        End Set
    End Property
    Private Property pRtTaxNo() As String
        Get
            Return ws_rtTaxNo
        End Get

        Set(ByVal Value As String)
            ws_rtTaxNo = Value
        End Set
    End Property
#End Region

#Region "Form Codes"
#Region "Validation"
    ''' <summary>
    ''' If any check throws, the message is shown and the function ends without a Return, so it
    ''' yields False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            If txtCusName.Text = "" Then
                errProvider.SetError(txtCusName, "Please enter an Customer")
                utcQuotation.Tabs("QuotGeneral").Selected = True
                Me.cboCustomer.Focus()

                Return False
            Else
                errProvider.SetError(txtCusName, "")
            End If

            ' The team is required only in the Enterprise edition. Other editions skip this check.
            If lg_Edition = enumEdition.Enterprise Then
                If cboTeam.SelectedIndex = -1 Then
                    errProvider.SetError(cboTeam, "Please select Team")
                    utcQuotation.Tabs("QuotGeneral").Selected = True
                    cboTeam.Focus()
                    Return False
                Else
                    errProvider.SetError(cboTeam, "")
                End If
            End If

            ' When nothing is selected, SelectedValue is Nothing and Trim turns it into "". That
            ' case therefore fails the same way an empty value does.
            If Trim(cboCreatedBy.SelectedValue) = "" Then
                errProvider.SetError(cboCreatedBy, "Please select Employee Name")
                utcQuotation.Tabs("QuotGeneral").Selected = True
                Me.cboCreatedBy.Focus()
                Return False
            Else
                errProvider.SetError(cboCreatedBy, "")
            End If

            If grdProducts.RowCount = 0 Then
                errProvider.SetError(grdProducts, "Please add the products")
                utcQuotation.Tabs("Products").Selected = True
                Return False
            Else
                errProvider.SetError(grdProducts, "")
            End If

            ' Val reads only the leading number of the text, so text that is not a number counts
            ' as 0 and passes. The total is rounded to 2 decimals before it is compared with
            ' 99,999,999,999,999.
            If Math.Round(Val(Me.txtBilledAmount.Text), 2) > 99999999999999.0 Then
                errProvider.SetError(txtBilledAmount, "Total amount exceeded the maximum limit. Review tax or product values and try again.")
                utcQuotation.Tabs("Tax").Selected = True
                Me.txtBilledAmount.Focus()
                Return False
            Else
                errProvider.SetError(txtBilledAmount, "")
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Function
#End Region
    Private Sub wp_Get_QuotationNo()
        Me.Cursor = Cursors.WaitCursor
        Dim ws_SqlStmt As String
        Try
            ws_SqlStmt = "SELECT lnoLastNumber FROM LastNo WHERE lnoType_lstID=" & ListType.Quotation
            ' If the stored last number is 41, wl_QuotationNumber becomes 42. The LastNo row
            ' itself is not updated here.
            wl_QuotationNumber = clsDataStore.Access.GetSingleValue(ws_SqlStmt)
            wl_QuotationNumber += 1
        Catch ex As Exception
            ' The error goes back to the caller, and the Finally block still restores the arrow
            ' cursor.
            Throw ex
        Finally
            ws_SqlStmt = Nothing
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

#End Region

End Class
