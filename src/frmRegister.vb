Option Compare Text
Public Class frmRegister
    ''' <summary>
    ''' Holds the calculator form passed in by showme; it is set just before the dialog opens.
    ''' </summary>
    Private f As FrmCalc
    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        ' Puts the running assembly's name in place of the "<product>" placeholder in the label,
        ' matching case-insensitively.
        lblInfo.Text = Replace(lblInfo.Text, "<product>", _
            System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, Compare:=CompareMethod.Text)
        ' 227 is the compact height. Holding Ctrl+Shift while the form loads expands it to 462 and
        ' fills the diagnostic boxes. Button2_Click later reads the height to tell which of the
        ' two modes is showing.
        Me.Height = 227
        If Control.ModifierKeys = (Keys.Control Or Keys.Shift) Then
            Me.Height = 462
            ' Builds a text dump of the stored settings, one "name=value" line each. Every line is
            ' added with a leading newline, so the text starts with a blank line.
            Dim res As String = ""
            res = res & vbNewLine & "Default_Yield" & My.Settings.Default_Yield
            res = res & vbNewLine & "Default_Term=" & My.Settings.Default_Term
            res = res & vbNewLine & "default_CapitalCost=" & My.Settings.Default_CapitalCost
            res = res & vbNewLine & "Default_DepositType=" & My.Settings.Default_DepositType
            res = res & vbNewLine & "Default_DepositValue=" & My.Settings.Default_DepositValue
            res = res & vbNewLine & "Default_DepostAdvancePay=" & My.Settings.Default_DepostAdvancePays
            res = res & vbNewLine & "Default_comm=" & My.Settings.Default_comm
            res = res & vbNewLine & "Default_payPeriod=" & My.Settings.Default_payPeriod
            res = res & vbNewLine & "Currency =" & My.Settings.Currency
            res = res & vbNewLine & "VatRate=" & My.Settings.VatRate
            res = res & vbNewLine & "CapCost_Orig=" & My.Settings.Termin_CapCost_Orig
            res = res & vbNewLine & "Termin_Deposit_Orig =" & My.Settings.Termin_Deposit_Orig
            res = res & vbNewLine & "Termin_Commission_Orig=" & My.Settings.Termin_Commission_Orig
            res = res & vbNewLine & "Termin_Vat_Orig =" & My.Settings.Termin_Vat_Orig
            res = res & vbNewLine & "Termin_CapCost=" & My.Settings.Termin_CapCost
            res = res & vbNewLine & "Termin_Deposit=" & My.Settings.Termin_Deposit
            res = res & vbNewLine & "Termin_Commission=" & My.Settings.Termin_Commission
            res = res & vbNewLine & "Termin_Vat=" & My.Settings.Termin_Vat
            res = res & vbNewLine & "VatRate_orig=" & My.Settings.VatRate_orig
            res = res & vbNewLine & "Termin_residual=" & My.Settings.Termin_residual
            res = res & vbNewLine & "Termin_residual_orig=" & My.Settings.Termin_residual_orig
            res = res & vbNewLine & "TemplateFile=" & My.Settings.TemplateFile
            res = res & vbNewLine & "InstallRef=" & My.Settings.InstallRef
            res = res & vbNewLine & "Termin_Yield_orig=" & My.Settings.Termin_Yield_orig
            res = res & vbNewLine & "Termin_Yield=" & My.Settings.Termin_Yield
            res = res & vbNewLine & "Default_Term_number_Pays=" & My.Settings.Default_Term_number_Pays
            res = res & vbNewLine & "noadverts=" & My.Settings.noadverts

            res = res & vbNewLine & "RegisterPeriod=" & My.Settings.RegisterPeriod
            res = res & vbNewLine & "LastRegisteredDate=" & My.Settings.LastRegisteredDate
            res = res & vbNewLine & "NoAdvertsExpireDate=" & My.Settings.NoAdvertsExpireDate
            res = res & vbNewLine & "noadverts=" & My.Settings.noadverts
            TextBox1.Text = res
            ' Seeds these two boxes with the current values so that Button3 can write edited
            ' values back.
            TextBox2.Text = My.Settings.NoAdvertsExpireDate
            TextBox3.Text = My.Settings.noadverts
        End If
    End Sub


    ''' <summary>
    ''' Stores the caller's form and blocks until the modal dialog closes.
    ''' </summary>
    Public Function showme(ByRef frm As FrmCalc) As Boolean
        f = frm
        Me.ShowDialog()

    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Stores a code from Secure.GetCode and saves it before the registration page opens.
        ' Button1_Click later checks the entered key against this same stored code.
        My.Settings.SecurityCode = Secure.GetCode
        My.Settings.Save()
        MainModule.GotoUrl("Register")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button1.Click
        Try
            ' The code is trimmed and upper-cased, and the result is written back into the box, so
            ' the checks below and DecryptKey see the normalised text.
            txtRegcode.Text = UCase(txtRegcode.Text.Trim)
            If txtRegcode.Text.Length < 2 Then
                MessageBox.Show("Please enter your Registration Code to continue", "Registration Code", _
                  MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim yr As String = txtRegcode.Text.Substring(0, 1)
            ' The first letter encodes the registration period: Asc minus 64 maps A to 1 through L
            ' to 12. For example, "C" gives 67 - 64 = 3, and "X" gives 24.
            Dim iyr As Integer = Asc(yr) - 64
            ' And binds tighter than Or, so this reads as iyr < 1 Or (iyr > 12 And yr <> "X"). A
            ' digit such as "5" gives -11 and is rejected. "M" gives 13 and is rejected. "X" gives
            ' 24 and passes on to the key check.
            If iyr < 1 Or iyr > 12 And yr <> "X" Then
                MessageBox.Show("Invalid Registration Code", "Registration Code", _
                   MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The whole entered code is checked against the saved security code; on failure the
            ' dialog stays open.
            If Not Secure.DecryptKey(My.Settings.SecurityCode, txtRegcode.Text) Then
                MessageBox.Show("Invalid Registration Code", "Registration Code", _
                   MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Registration time and period (1–12, or 24 for "X") are saved only after both checks
            ' pass.
            My.Settings.LastRegisteredDate = Now()
            My.Settings.RegisterPeriod = iyr
            My.Settings.Save()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error setting registration values", "Registration Code", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Button2.Click
        Me.Close()
        ' In compact mode, Cancel also ends the whole application with End. In the expanded
        ' diagnostic mode it only closes the dialog.
        If Me.Height < 462 Then
            End
        End If
    End Sub

    Private Sub txtRegcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txtRegcode.TextChanged


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Writes the edited expanded-mode values back after converting them with CDate and CBool;
        ' for example, the text "True" becomes True.
        My.Settings.NoAdvertsExpireDate = CDate(TextBox2.Text)
        My.Settings.noadverts = CBool(TextBox3.Text)
        My.Settings.Save()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Reset returns every setting to its default. ShouldUpgrade is then set to False and
        ' everything is saved, so the defaults are what the next load reads.
        My.Settings.Reset()
        My.Settings.ShouldUpgrade = False
        My.Settings.Save()
    End Sub
End Class
