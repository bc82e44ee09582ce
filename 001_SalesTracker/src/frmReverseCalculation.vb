''' <summary>
''' Works backwards from an amount that already includes tax to the amount before tax. Each edit to
''' the amount or tax box marks non-numeric input with the error provider and then recomputes the
''' result box. The result can be copied to the clipboard from the toolbar or with Ctrl+C, and
''' Escape asks for confirmation before closing. Every handler catches its own exceptions and shows
''' them in a critical message box.
''' </summary>
Public Class frmReverseCalculation

#Region "Form Events"

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_ReverseCalculator()
        Try
            ' If either box is not numeric, the result is blanked rather than left showing a value
            ' from earlier inputs.
            If IsNumeric(Trim(Me.txtTax.Text)) And IsNumeric(Trim(Me.txtAmount.Text)) Then
                Dim dblTaxPer As Double = CDbl(Me.txtTax.Text) / 100
                ' The tax is a percentage, so the amount is divided by one plus the rate; for
                ' example, an amount of 115 with a tax of 15 gives 115 / 1.15 = 100.00.
                Me.txtFinalAmount.Text = Math.Round(CDbl(Me.txtAmount.Text) / (dblTaxPer + 1), 2)
            Else
                Me.txtFinalAmount.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub


    Private Sub frmReverseCalculation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                ' The Yes/No answer is compared with vbYes; any other answer leaves the form open.
                Dim lngAnswer As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If lngAnswer = vbYes Then
                    wp_Close()
                End If
            End If

            ' Ctrl+C follows the toolbar button's state, so the shortcut does nothing while the
            ' copy button is disabled or hidden.
            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.C
                        If Me.tsbCopy.Enabled And Me.tsbCopy.Visible Then
                            wp_Copy()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Public Sub New()
        MyBase.new()
        InitializeComponent()
        ' The renderer can only be set after InitializeComponent, because that call creates the
        ' toolstrip.
        Me.TlStripRC.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub txtAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.TextChanged
        Try
            If Not IsNumeric(Trim(Me.txtAmount.Text)) Then
                errProvider.SetError(Me.txtAmount, "Please enter Amount in Numeric ")
            Else
                errProvider.SetError(Me.txtAmount, "")
            End If
            ' The recalculation runs even for invalid input, so that an invalid amount clears the
            ' result.
            wp_ReverseCalculator()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub txtTax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTax.TextChanged
        Try
            If Not IsNumeric(Trim(Me.txtTax.Text)) Then
                errProvider.SetError(Me.txtTax, "Please enter Tax in Numeric ")
            Else
                errProvider.SetError(Me.txtTax, "")
            End If
            ' This matches the amount box, so both inputs refresh the result in the same way.
            wp_ReverseCalculator()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Form Control Events"

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Try
            wp_Copy()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Methods"

    Private Sub wp_Copy()
        Try
            ' The clipboard is cleared first, so copying an empty result leaves the clipboard
            ' empty instead of keeping older content.
            Clipboard.Clear()
            If Me.txtFinalAmount.Text <> "" Then
                Clipboard.SetText(Me.txtFinalAmount.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

#End Region

    Private Sub frmReverseCalculation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
