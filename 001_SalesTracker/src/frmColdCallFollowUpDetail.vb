''' <summary>
''' Dialog for one follow-up row of frmColdCallFollowUp's table (fupStaticID key, cfup* columns).
''' StaticID 0 adds a row, a positive StaticID edits that row. Only the caller's table changes;
''' frmColdCallFollowUp writes it to ColdCallFollowup when the cold call is saved.
''' </summary>
Public Class frmColdCallFollowUpDetail

    Public Property StaticID() As Long
    Public Property dt_FollowUpDeatil() As DataTable

    Private Sub frmColdCallFollowUpDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Follow-up types: active usrChild rows of parent 4, as on frmFollowupDetails.
            cboFupType.DataSource = clsDataStore.Access.FillStatement("SELECT usrcID, usrcName FROM usrChild WHERE usrpID = 4" _
                & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC")
            cboFupType.DisplayMember = "usrcName"
            cboFupType.ValueMember = "usrcID"
            cboFupType.SelectedIndex = -1
            If StaticID > 0 Then
                Dim ldr_Row As DataRow = dt_FollowUpDeatil.Rows.Find(StaticID)
                If Not IsDBNull(ldr_Row("cfupDate")) Then dtpFupDate.Value = ldr_Row("cfupDate")
                If Not IsDBNull(ldr_Row("cfupTime")) Then dtpFupTime.Value = ldr_Row("cfupTime")
                cboFupType.SelectedValue = ldr_Row("cfupType_usrchID")
                If Not IsDBNull(ldr_Row("cfupNextDate")) Then dtpNextFupDate.Value = ldr_Row("cfupNextDate")
                If Not IsDBNull(ldr_Row("cfupNextTime")) Then dtpNextFupTime.Value = ldr_Row("cfupNextTime")
                txtNextRemarks.Text = ldr_Row("cfupNextRemarks") & ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            If cboFupType.SelectedValue Is Nothing Then
                MsgBox("Please select a Follow Up Type", MsgBoxStyle.Exclamation, "SalesTracker")
                cboFupType.Focus()
                Exit Sub
            End If
            Dim ldr_Row As DataRow
            If StaticID = 0 Then
                ldr_Row = dt_FollowUpDeatil.NewRow()
                ldr_Row("empID") = ObjectForm.gl_EmpID
            Else
                ldr_Row = dt_FollowUpDeatil.Rows.Find(StaticID)
            End If
            ldr_Row("cfupDate") = dtpFupDate.Value.Date
            ldr_Row("cfupTime") = dtpFupTime.Value
            ldr_Row("cfupType_usrchID") = cboFupType.SelectedValue
            ldr_Row("cfupNextDate") = dtpNextFupDate.Value.Date
            ldr_Row("cfupNextTime") = dtpNextFupTime.Value
            ' Quotes are doubled by frmColdCallFollowUp when it builds the INSERT/UPDATE.
            ldr_Row("cfupNextRemarks") = Trim(txtNextRemarks.Text)
            If StaticID = 0 Then dt_FollowUpDeatil.Rows.Add(ldr_Row)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
