' The jobs of the registration dialog, run under Mono and Xvfb as the program joins them.
Public Class RegisterTests
    Implements IDisposable

    ' Each test begins and ends as a fresh install: no user.config, every setting at its default.
    Public Sub New()
        ' Calling Dispose here also clears settings left by an earlier run, so the test starts
        ' from the defaults.
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim local As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        ' This looks one level below each folder in LocalApplicationData for the test program's
        ' settings folders and deletes them with their contents.
        For Each folder As String In IO.Directory.GetDirectories(local).SelectMany(Function(company) IO.Directory.GetDirectories(company, "Lisa.Tests_*"))
            IO.Directory.Delete(folder, True)
        Next
        ' Reload drops the values held in memory, so the next read finds no file and gets each
        ' default.
        Lisa.My.Settings.Reload()
    End Sub

    ' Runs a click; a timer closes every form but the dialog and notes what each message box said.
    Private Shared Function Boxes(ByVal dialog As Form, ByVal click As Action) As List(Of String)
        Dim said As New List(Of String)
        ' The timer ticks on this thread, so the message box's own message loop lets it fire while
        ' the click is still running.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' ToList copies the open forms first, so closing one does
                                       ' not change the collection during the loop.
                                       For Each box As Form In Application.OpenForms.Cast(Of Form).ToList
                                           If box IsNot dialog Then
                                               ' Each entry reads "title: text (icon)", for example
                                               ' "Register: Please open … (Information)".
                                               said.Add(box.Text & ": " & MonoField(box, "msgbox_text") & " (" & MonoField(box, "alert_type") & ")")
                                               box.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            ' The click blocks until its message box is closed, so the boxes have been noted when
            ' this returns.
            click()
        End Using
        Return said
    End Function

    ' Mono's message box keeps its text and icon in these fields.
    Private Shared Function MonoField(ByVal box As Form, ByVal name As String) As String
        ' A form without the named field makes GetField return Nothing and this line throw.
        Return box.GetType.GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box).ToString
    End Function

    Private Shared Sub Xdo(ByVal args As String)
        ' Waiting for xdotool to exit means the input is already queued before the test pumps
        ' messages.
        Process.Start("xdotool", args).WaitForExit()
    End Sub

    Private Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim giveUp As Date = Now.AddSeconds(10)
        ' After ten seconds this gives up without failing, and the assertions that follow report
        ' the problem.
        Do Until done() OrElse Now > giveUp
            Application.DoEvents()
        Loop
    End Sub

    <Fact>
    Public Sub LoadShowsTheProductNameAtNormalHeight()
        Using dialog As New frmRegister
            dialog.Show()
            Assert.Equal("For continued use you are required to register this installation of Lisa.", dialog.lblInfo.Text)
            Assert.Equal(227, dialog.Height)
        End Using
    End Sub

    <Fact>
    Public Sub TheLinkSavesAFreshCodeAndSendsItToTheRegisterPage()
        Using dialog As New frmRegister
            dialog.Show()
            ' A point inside the link text is turned into screen coordinates for xdotool.
            Dim link As Point = dialog.LinkLabel1.PointToScreen(New Point(20, 6))
            Dim said As List(Of String) = Boxes(dialog, Sub()
                                                            Xdo("mousemove " & link.X & " " & link.Y & " click 1")
                                                            ' Pumping continues until the link's handler has
                                                            ' stored a code.
                                                            PumpUntil(Function() Lisa.My.Settings.SecurityCode <> "")
                                                        End Sub)
            Dim code As String = Lisa.My.Settings.SecurityCode
            Assert.Matches("^[0-9A-F]{8}$", code)
            Assert.Equal("Register: Please open http://localhost/Register?code=" & code & " in your web browser (Information)", said.Single)
            ' Reading the settings again shows that the code was saved, not only held in memory.
            Lisa.My.Settings.Reload()
            Assert.Equal(code, Lisa.My.Settings.SecurityCode)
            Assert.True(dialog.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub RegisterRefusesEmptyBadLetterAndMadeUpCodesAndSavesNothing()
        ' A code is issued first, so each key is checked against a real code.
        Lisa.My.Settings.SecurityCode = Lisa.Secure.GetCode
        Using dialog As New frmRegister
            dialog.Show()
            ' Each entry pairs a typed key with the single message box expected for it; the last
            ' one expects a Warning icon instead of Information.
            For Each entry As String() In {
                    ({" k ", "Registration Code: Please enter your Registration Code to continue (Information)"}),
                    ({"m" & New String("0"c, 24), "Registration Code: Invalid Registration Code (Information)"}),
                    ({" x" & New String("a"c, 24), "Registration Code: Invalid Registration Code (Warning)"})}
                dialog.txtRegcode.Text = entry(0)
                Assert.Equal(entry(1), Boxes(dialog, AddressOf dialog.Button1.PerformClick).Single)
                ' The field is left trimmed and upper-cased, so " k " becomes "K".
                Assert.Equal(entry(0).Trim.ToUpper, dialog.txtRegcode.Text)
            Next
            Assert.True(dialog.Visible)
        End Using
        Lisa.My.Settings.Reload()
        ' The defaults, a period of 0 and a date of 1/1/2000, show that no refused key was saved.
        Assert.Equal(0, Lisa.My.Settings.RegisterPeriod)
        Assert.Equal(#1/1/2000#, Lisa.My.Settings.LastRegisteredDate)
    End Sub

    <Fact>
    Public Sub DecryptKeyRefusesEveryKeyWhileNoCodeWasIssued()
        ' With no code issued, DecryptKey returns False before it computes any hash.
        Assert.False(Lisa.Secure.DecryptKey("", "A" & New String("F"c, 24)))
    End Sub

    <Fact>
    Public Sub CancelInTheAdminViewOnlyClosesTheDialog()
        Using dialog As New frmRegister
            dialog.Show()
            ' 462 is the admin view's height, while the normal view is 227.
            dialog.Height = 462
            dialog.Button2.PerformClick()
            Assert.False(dialog.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CtrlShiftAtLoadShowsTheAdminView()
        Using calc As New FrmCalc, dialog As New frmRegister
            calc.Show()
            ' The pointer moves to the middle of the calculator, so the held keys reach one of the
            ' program's windows.
            Dim centre As Point = calc.PointToScreen(New Point(calc.ClientSize.Width \ 2, calc.ClientSize.Height \ 2))
            Try
                Xdo("mousemove " & centre.X & " " & centre.Y & " keydown ctrl shift")
                ' The dialog is shown only after Control.ModifierKeys reports both keys held,
                ' because the dialog reads them as it loads.
                PumpUntil(Function() Control.ModifierKeys = (Keys.Control Or Keys.Shift))
                dialog.Show()
            Finally
                ' The keys are released in Finally, so a failure cannot leave them held for later
                ' tests.
                Xdo("keyup ctrl shift")
                PumpUntil(Function() Control.ModifierKeys = Keys.None)
            End Try
            Assert.Equal(462, dialog.Height)
            ' The settings appear as Name=value lines, one per line.
            Assert.Contains(vbNewLine & "Default_Term=0" & vbNewLine, dialog.TextBox1.Text)
            Assert.Equal(CStr(#1/1/2000#), dialog.TextBox2.Text)
            Assert.Equal("False", dialog.TextBox3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AdminSaveKeepsTheAddOnDateAndValue()
        Using dialog As New frmRegister
            dialog.Show()
            ' "2031-03-04" must be stored as 4 March 2031, which is #3/4/2031# in VB's month-first
            ' literal.
            dialog.TextBox2.Text = "2031-03-04"
            dialog.TextBox3.Text = "True"
            dialog.Button3.PerformClick()
        End Using
        Lisa.My.Settings.Reload()
        Assert.Equal(#3/4/2031#, Lisa.My.Settings.NoAdvertsExpireDate)
        Assert.True(Lisa.My.Settings.noadverts)
    End Sub

    <Fact>
    Public Sub ResetAllRestoresTheDefaultsAndClearsShouldUpgrade()
        Lisa.My.Settings.Default_Term = 36
        Lisa.My.Settings.SecurityCode = "0A1B2C3D"
        ' Values that differ from the defaults are saved first, so the reset has something to
        ' undo.
        Lisa.My.Settings.Save()
        Using dialog As New frmRegister
            dialog.Show()
            dialog.Button4.PerformClick()
        End Using
        Lisa.My.Settings.Reload()
        Assert.Equal(0, Lisa.My.Settings.Default_Term)
        Assert.Equal("", Lisa.My.Settings.SecurityCode)
        Assert.False(Lisa.My.Settings.ShouldUpgrade)
    End Sub
End Class
