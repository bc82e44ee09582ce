Partial Class frmWizard

    ''' <summary>
    ''' The wizard's pages in the order each edition walks them, as the wp_Next_ routines of the
    ''' other editions do. Professional and Premium have every page but Team.
    ''' </summary>
    Private Function wf_Pages() As TabPage()
        Select Case lg_Edition
            Case enumEdition.Lite
                Return {tpIntro, tpLoginDetails, tpBusinessType, tpEmployee, tpProduct, tpFinish}
            Case enumEdition.Basic
                Return {tpIntro, tpLoginDetails, tpBusinessType, tpEmployee, tpProduct, tpFollowup, tpFinish}
            Case enumEdition.Standard
                Return {tpIntro, tpLoginDetails, tpBusinessType, tpEmployee, tpProduct, tpFollowup, tpReportTitle, tpFinish}
            Case enumEdition.Enterprise
                Return {tpIntro, tpLoginDetails, tpBusinessType, tpEmployee, tpTeam, tpProduct, tpBrand, tpRegion, tpFollowup, tpStatus, tpReportTitle, tpFinish}
            Case Else
                Return {tpIntro, tpLoginDetails, tpBusinessType, tpEmployee, tpProduct, tpBrand, tpRegion, tpFollowup, tpStatus, tpReportTitle, tpFinish}
        End Select
    End Function

    ''' <summary>
    ''' Moves Offset pages along the edition's sequence. Previous shows past the login page and
    ''' Finish replaces Next on the last page, as in wp_Next_Lite.
    ''' </summary>
    Private Sub wp_MovePage(ByVal Offset As Integer)
        Try
            Dim lo_Pages As TabPage() = wf_Pages()
            Dim li_Index As Integer = Array.FindIndex(lo_Pages, Function(lo_Page) lo_Page.Text = Me.tcWizard.SelectedTab.Text) + Offset
            If li_Index < 0 Or li_Index >= lo_Pages.Length Then Exit Sub
            Me.tcWizard.SelectedTab = lo_Pages(li_Index)
            Me.btnPreviousMain.Visible = li_Index > 1
            Me.btnFinish.Visible = li_Index = lo_Pages.Length - 1
            Me.btnNextMain.Visible = Not Me.btnFinish.Visible
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Next_Professional()
        wp_MovePage(1)
    End Sub

    Private Sub wp_Next_Premium()
        wp_MovePage(1)
    End Sub

    Private Sub wp_Previous_Lite()
        wp_MovePage(-1)
    End Sub

    Private Sub wp_Previous_Basic()
        wp_MovePage(-1)
    End Sub

    Private Sub wp_Previous_Standard()
        wp_MovePage(-1)
    End Sub

    Private Sub wp_Previous_Professional()
        wp_MovePage(-1)
    End Sub

    Private Sub wp_Previous_Enterprise()
        wp_MovePage(-1)
    End Sub

    Private Sub wp_Previous_Premium()
        wp_MovePage(-1)
    End Sub

End Class
