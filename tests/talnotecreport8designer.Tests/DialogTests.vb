Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Xunit

''' <summary>The alignment chooser, conditional formatting and summary functions (with
''' their help), each opened from the designer's toolbar as the user does.</summary>
Public Class DialogTests
    ''' <summary>
    ''' FindStringExact gives -1 when no item has exactly that text, and setting SelectedIndex to -1
    ''' clears the selection instead of throwing, so a misspelt choice leaves the combo empty.
    ''' </summary>
    Private Shared Sub Choose(form As Form, combo As String, text As String)
        Dim box = Find(Of ComboBox)(form, combo)
        box.SelectedIndex = box.FindStringExact(text)
    End Sub

    ''' <summary>Opens the toolbar's dialog and fills it in when it shows.</summary>
    Private Shared Sub Answer(designer As Form, button As String, dialog As String, fill As Action(Of Form))
        ' The timer is started before the button is pressed. If the toolbar opens the dialog
        ' modally, Press returns only after the dialog closes, so only a timer already running can
        ' fill it in. The dialog is matched by its form Name because T is plain Form.
        WhenShown(Of Form)(fill, which:=Function(f) f.Name = dialog)
        Press(designer, button)
    End Sub

    <Fact>
    Public Sub TheChosenAlignmentIsSetOnThePictureOrCheckBoxWhenTheDesignerIsInFrontAgain()
        Using form = OpenDesigner(CityOrdersReport())
            Dim detail = form.ActiveReport.Sections("Detail1")
            ' This starts True, so the final Assert.False passes only if the fill really ran for
            ' picLogo and found BtnMiddleLeft disabled.
            Dim middleLeftForPicture = True
            ' Each pair is the control to pick in the explorer and the chooser button to click for
            ' it: the picture first, then the check box.
            For Each choice In {({"picLogo", "BtnBottomRight"}), ({"chkPaid", "BtnMiddleRight"})}
                Pick(form, choice(0))
                Answer(form, "tbbAlignChooser", "FrmAlignmentChooser", Sub(f)
                                                                          ' The enabled state is read while the picture is the
                                                                          ' picked control, before the choice is clicked.
                                                                          If choice(0) = "picLogo" Then middleLeftForPicture = Find(Of Button)(f, "BtnMiddleLeft").Enabled
                                                                          Click(f, choice(1))
                                                                      End Sub)
                ' The chooser can still be open after the click. Messages are pumped until no form
                ' named FrmAlignmentChooser remains, or for at most ten seconds, so the next round
                ' doesn't pick while it is up.
                Dim until = Date.Now.AddSeconds(10)
                While Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Name = "FrmAlignmentChooser") AndAlso Date.Now < until
                    Application.DoEvents()
                End While
                ' OnActivated is protected, so it is invoked by reflection. This is the designer
                ' coming to the front again, which the test name ties to the alignment being set.
                Perform(form, "OnActivated", EventArgs.Empty)
            Next
            ' picLogo got BtnBottomRight and chkPaid got BtnMiddleRight, each from its own round.
            Assert.Equal(PictureAlignment.BottomRight, detail.Controls.OfType(Of Picture)().Single().PictureAlignment)
            Assert.Equal(Drawing.ContentAlignment.MiddleRight, detail.Controls.OfType(Of SectionReportModel.CheckBox)().Single().CheckAlignment)
            Assert.False(middleLeftForPicture)
        End Using
    End Sub

    <Fact>
    Public Sub TheConditionBuiltForTheDetailReplacesTheReportsScript()
        Using form = OpenDesigner(CityOrdersReport())
            form.ActiveReport.Script = "' earlier script"
            Answer(form, "tbbCondition", "FrmConditionalFormatting", Sub(f)
                                                                        Choose(f, "comboControl", "txtAmount")
                                                                        Choose(f, "comboOperator", ">")
                                                                        ' The first control of PanelCondition is the value's
                                                                        ' editor; the result panel below is used the same
                                                                        ' way.
                                                                        Find(Of Panel)(f, "PanelCondition").Controls(0).Text = "10"
                                                                        Choose(f, "comboResultControlTrue", "txtName")
                                                                        Choose(f, "comboResultPropertyTrue", "Text")
                                                                        Find(Of Panel)(f, "PanelResultTrue").Controls(0).Text = "big"
                                                                        Click(f, "btnAdd")
                                                                    End Sub)
            ' Splitting on both CRLF and LF lets the checks hold whichever line end the script is
            ' written with.
            Dim script = form.ActiveReport.Script.Split({vbCrLf, vbLf}, StringSplitOptions.None)
            Assert.Equal("Public Sub Detail1_Format()", script(0))
            ' Index 1 is skipped; as the expected script at the end of the next test but one
            ' shows, it holds the vSection declaration.
            Assert.Equal("  Dim vVar as Decimal = Decimal.Parse(CType(vSection.Controls(""txtAmount""), DataDynamics.ActiveReports.TextBox).Text)", script(2))
            Assert.Equal({"  If (vVar > 10) Then", "    CType(vSection.Controls(""txtName""), DataDynamics.ActiveReports.TextBox).Text = ""big""", "  Else"}, script.Skip(3).Take(3))
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyConditionIsAComparisonWithEmptyText()
        Using form = OpenDesigner(CityOrdersReport())
            ' Nothing is chosen, so the dialog's defaults apply; the expected text shows they give
            ' txtName with "=" and an empty value written as "".
            Answer(form, "tbbCondition", "FrmConditionalFormatting", Sub(f) Click(f, "btnAdd"))
            Assert.Contains("  Dim vVar as String = CType(vSection.Controls(""txtName""), DataDynamics.ActiveReports.TextBox).Text" & vbLf & "  If (vVar = """") Then", form.ActiveReport.Script.Replace(vbCrLf, vbLf))
        End Using
    End Sub

    <Theory>
    <InlineData("de-DE", "=", "12,5", "  Dim vVar as Decimal = Decimal.Parse(CType(vSection.Controls(""txtAmount""), DataDynamics.ActiveReports.TextBox).Text)", "  If (vVar = 12.5) Then")>
    <InlineData("en-US", ">", "abc", "  Dim vVar as String = CType(vSection.Controls(""txtAmount""), DataDynamics.ActiveReports.TextBox).Text", "  If (vVar > ""abc"") Then")>
    Public Sub AConditionValueIsWrittenAsALiteralOfItsCompareType(culture As String, comparison As String, value As String, variable As String, test As String)
        ' CurrentCulture belongs to the thread. It is restored in Finally so a failing case
        ' doesn't leave de-DE or en-US for the next test on the thread.
        Dim before = Threading.Thread.CurrentThread.CurrentCulture
        ' In de-DE "12,5" parses as a number and is written as 12.5, so it is compared as a
        ' Decimal. In en-US "abc" doesn't parse, so the same txtAmount is compared as a String
        ' with a quoted literal.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
        Try
            Using form = OpenDesigner(CityOrdersReport())
                Answer(form, "tbbCondition", "FrmConditionalFormatting", Sub(f)
                                                                            Choose(f, "comboControl", "txtAmount")
                                                                            Choose(f, "comboOperator", comparison)
                                                                            Find(Of Panel)(f, "PanelCondition").Controls(0).Text = value
                                                                            Click(f, "btnAdd")
                                                                        End Sub)
                ' Skip(2) passes over the routine header and the vSection line, leaving the
                ' variable and the If.
                Assert.Equal({variable, test}, form.ActiveReport.Script.Split({vbCrLf, vbLf}, StringSplitOptions.None).Skip(2).Take(2))
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = before
        End Try
    End Sub

    <Fact>
    Public Sub AConditionOnASectionWithoutControlsIsARoutineWithoutATest()
        ' No report is given, so the designer's own report is used; the expected script shows it
        ' has a Detail1 without controls.
        Using form = OpenDesigner()
            ' An exception thrown by btnAdd is raised inside the timer's handler, not in the test,
            ' so it is kept here and then asserted to be Nothing.
            Dim failure As Exception = Nothing
            Answer(form, "tbbCondition", "FrmConditionalFormatting", Sub(f)
                                                                        Try
                                                                            Click(f, "btnAdd")
                                                                        Catch ex As Exception
                                                                            failure = ex
                                                                            ' Closing the dialog after a failure lets Press
                                                                            ' return, so the test reaches its assertions instead
                                                                            ' of hanging.
                                                                            f.Close()
                                                                        End Try
                                                                    End Sub)
            Assert.Null(failure)
            ' Only the header, the vSection declaration and End Sub are written: there is no vVar
            ' and no If when there is no control to test.
            Assert.Equal("Public Sub Detail1_Format()" & vbLf & "  Dim vSection As DataDynamics.ActiveReports.Detail = CType(rpt.Sections(""Detail1""), DataDynamics.ActiveReports.Detail)" & vbLf & "End Sub" & vbLf, form.ActiveReport.Script.Replace(vbCrLf, vbLf))
        End Using
    End Sub

    ''' <summary>The summary dialog on the group footer's text box: its help is opened and closed,
    ''' then the function is chosen; the preview's last text is the last group's footer.</summary>
    Private Shared Function Summarised(fill As Action(Of Form), ByRef offered As String(), ByRef helpShown As Boolean) As String
        ' These are locals because a ByRef parameter can't be used inside a lambda in VB; their
        ' values are copied to offered and helpShown after the dialog is done.
        Dim list As String() = Nothing, help = False
        Using form = OpenDesigner(CityOrdersReport())
            ' Picking txtTotal in GroupFooter1 makes it the text box the summary dialog works on.
            Pick(form, "txtTotal")
            Answer(form, "tbbSummaryFunction", "FrmSummaryFunctions", Sub(f)
                                                                         ' The offered functions are read when the dialog
                                                                         ' first shows, before fill changes anything.
                                                                         list = Find(Of ListBox)(f, "lstSummaries").Items.Cast(Of String)().ToArray()
                                                                         ' A second timer waits for the help form. Its
                                                                         ' handler closes the help with Button1, then fills
                                                                         ' the summary dialog and presses OK, so the help is
                                                                         ' shown and closed before the function is chosen.
                                                                         WhenShown(Of Form)(Sub(h)
                                                                                                help = True
                                                                                                Click(h, "Button1")
                                                                                                fill(f)
                                                                                                Click(f, "btnOK")
                                                                                            End Sub, which:=Function(h) h.Name = "FrmFunctionHelp")
                                                                         ' Clicking the help picture opens FrmFunctionHelp,
                                                                         ' and the timer set up just above answers it.
                                                                         Perform(Find(Of PictureBox)(f, "pictureHelpFunction"), "OnClick", EventArgs.Empty)
                                                                     End Sub)
            offered = list
            helpShown = help
            ' The last text of the preview's pages is the footer of the last group, Turku.
            Return Preview(form).Last()
        End Using
    End Function

    <Fact>
    Public Sub AChosenSummaryIsSetOnTheTextBoxWithItsHelpAtHand()
        Dim offered As String() = Nothing, helpShown As Boolean
        Dim total = Summarised(Sub(f)
                                   Find(Of ListBox)(f, "lstSummaries").SelectedItem = "Total row count"
                               End Sub, offered, helpShown)
        ' Total row count counts all three orders of CityOrders, so the footer shows "3" even
        ' though Turku has only one row.
        Assert.Equal("3", total)
        Assert.True(helpShown)
        Assert.Equal({"Total page count", "Total row count", "Total group count", "Running group numbering", "Total rows in the group (group footer)", "Running page numbering", "Running row numbering"}, offered)
    End Sub

    <Fact>
    Public Sub ASumOverANonNumericFieldShowsNothing()
        Dim total = Summarised(Sub(f)
                                   Choose(f, "ComboFunction", "Sum")
                                   Choose(f, "ComboRunning", "None")
                                   Choose(f, "ComboType", "GrandTotal")
                                   Choose(f, "ComboDataField", "Name")
                               End Sub, Nothing, False)
        ' Summing Name, a text column, yields an empty footer rather than a number or an error.
        Assert.Equal("", total)
    End Sub
End Class
