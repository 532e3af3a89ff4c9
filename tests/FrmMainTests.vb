Imports System.Reflection
Imports Xunit

' Drives frmMain as a user would: it is created and shown as the program does, its boxes are
' filled, its buttons and menu items clicked, and what it shows is read back.
Public Class FrmMainTests

    ''' <summary>
    ''' The form is shown and pending messages are pumped so its startup handlers run before a test
    ''' fills or reads it; the version test relies on this.
    ''' </summary>
    Private Shared Function ShowMain() As frmMain
        Dim f As New frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Fill(f As frmMain, baseW As String, baseH As String, resultW As String, resultH As String)
        f.txtBaseW.Text = baseW
        f.txtBaseH.Text = baseH
        f.txtResultW.Text = resultW
        f.txtResultH.Text = resultH
    End Sub

    ' Clicks 計算実行; a message box it shows is read and closed by a timer started before the click.
    Private Shared Function ClickCalc(f As frmMain) As String
        ' This stays Nothing when no second form opens during the click, so a null result means no
        ' message box was shown.
        Dim shown As String = Nothing
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' OpenForms is copied to an array because closing a form inside
                                   ' the loop changes the collection being walked.
                                   For Each o As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If o IsNot f Then
                                           ' The field is looked up on the other form's own
                                           ' runtime type, not on frmMain.
                                           shown = CStr(o.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o))
                                           o.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' PerformClick does not return while a modal box is open, but the timer still ticks
            ' inside that box's message loop, closes it, and lets the click finish.
            f.btnCalc.PerformClick()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub ReducesTheBaseRatioWhenBothResultsAreEmpty()
        Using f = ShowMain()
            Fill(f, "1920", "1080", "", "")
            ' With both results empty, 1920×1080 is reduced by its common divisor 120, giving 16
            ' and 9, with no message.
            Assert.Null(ClickCalc(f))
            Assert.Equal({"16", "9"}, {f.txtResultW.Text, f.txtResultH.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ShowsTheVersionOnceShown()
        Using f As New frmMain
            f.lblVer.Text = String.Empty
            f.Show()
            Application.DoEvents()
            ' The expected label is the assembly version cut to three parts: major, minor and
            ' build.
            Assert.Equal("ver." & GetType(frmMain).Assembly.GetName.Version.ToString(3), f.lblVer.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ComputesTheHeightFromTheWidth()
        Using f = ShowMain()
            Fill(f, "16", "9", "1920", "")
            ClickCalc(f)
            Assert.Equal({"1920", "1080", "", ""}, {f.txtResultW.Text, f.txtResultH.Text, f.lblWarnW.Text, f.lblWarnH.Text})
        End Using
    End Sub

    ''' <summary>
    ''' Trace of the first row: 100 × 16 / 9 = 177.8, shown as 178 with 端数あり on the width. Second
    ''' row: 99999 × 10 has too many digits, so the height stays empty with 桁数オーバー. Third row: the
    ''' width wins when both results are filled.
    ''' </summary>
    <Theory>
    <InlineData("16", "9", "", "100", "178", "100", "端数あり", "")>
    <InlineData("1", "10", "99999", "", "99999", "", "", "桁数オーバー")>
    <InlineData("16", "9", "1920", "5", "1920", "1080", "", "")>
    <InlineData("50000", "1", "", "50000", "", "50000", "桁数オーバー", "")>
    <InlineData("50000", "50000", "50000", "", "50000", "50000", "", "")>
    Public Sub SizeFromOneSideRules(baseW As String, baseH As String, resultW As String, resultH As String,
                                    expectedW As String, expectedH As String, warnW As String, warnH As String)
        Using f = ShowMain()
            Fill(f, baseW, baseH, resultW, resultH)
            ' A stale warning is planted so each row also checks that the calculation rewrites
            ' both warning labels.
            f.lblWarnH.Text = "old"
            ClickCalc(f)
            Assert.Equal({expectedW, expectedH, warnW, warnH}, {f.txtResultW.Text, f.txtResultH.Text, f.lblWarnW.Text, f.lblWarnH.Text})
        End Using
    End Sub

    <Theory>
    <InlineData("1920", "", "", "", "基準の値を入力してください")>
    <InlineData("0", "1080", "", "", "0は指定できません")>
    <InlineData("16", "9", "", "0", "0は指定できません")>
    Public Sub RefusesEmptyAndZeroInputs(baseW As String, baseH As String, resultW As String, resultH As String, message As String)
        Using f = ShowMain()
            Fill(f, baseW, baseH, resultW, resultH)
            Assert.Equal(message, ClickCalc(f))
            ' A refused input must leave both result boxes exactly as they were filled.
            Assert.Equal({resultW, resultH}, {f.txtResultW.Text, f.txtResultH.Text})
        End Using
    End Sub

    <Fact>
    Public Sub NumberBoxTakesDigitsOnly()
        Using f = ShowMain()
            ' Sending WM_CHAR through TextBox.WndProc goes through the key-press path, so
            ' NumberBox's digit filter applies; setting Text directly would bypass it.
            Dim wndProc = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
            For Each c As Char In "7a"
                Const WM_CHAR As Integer = &H102
                wndProc.Invoke(f.txtBaseW, {Message.Create(f.txtBaseW.Handle, WM_CHAR, New IntPtr(AscW(c)), IntPtr.Zero)})
            Next
            ' Of "7a", only the 7 gets through the filter.
            Assert.Equal("7", f.txtBaseW.Text)
            Assert.Equal(7, f.txtBaseW.Value)
            f.btnClearBase.PerformClick()
            Assert.Null(f.txtBaseW.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ImportsTheDesktopSizeFromTheMenu()
        Using f = ShowMain()
            f.btnImport.PerformClick()
            Assert.True(f.mnuImport.Visible)
            f.mniFromDesktop.PerformClick()
            Dim bounds = Screen.PrimaryScreen.Bounds
            ' The menu item is expected to copy the primary screen's full bounds into the base
            ' row.
            Assert.Equal({bounds.Width, bounds.Height}, {f.txtBaseW.Value, f.txtBaseH.Value})
        End Using
    End Sub

    <Fact>
    Public Sub ImportsTheResultTextEvenWhenEmpty()
        Using f = ShowMain()
            Fill(f, "1", "2", "16", "9")
            f.mniFromResult.PerformClick()
            Assert.Equal({"16", "9"}, {f.txtBaseW.Text, f.txtBaseH.Text})
            f.btnClearResult.PerformClick()
            f.mniFromResult.PerformClick()
            ' Empty results are copied too, so the base row ends up empty rather than keeping its
            ' old values.
            Assert.Equal({"", ""}, {f.txtBaseW.Text, f.txtBaseH.Text})
        End Using
    End Sub

    <Fact>
    Public Sub EnablesTheClipboardItemOnlyForAnImage()
        Using f = ShowMain()
            Clipboard.SetData(DataFormats.Bitmap, New Bitmap(3, 4))
            f.btnImport.PerformClick()
            Assert.True(f.mniFromClipboardImage.Enabled)
            ' The menu is closed before the clipboard changes, so the item's state is checked
            ' again at the next opening.
            f.mnuImport.Close()
            Clipboard.SetText("16")
            f.btnImport.PerformClick()
            Assert.False(f.mniFromClipboardImage.Enabled)
            f.mnuImport.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClearButtonsEmptyTheirRow()
        Using f = ShowMain()
            Fill(f, "16", "9", "", "100")
            ClickCalc(f)
            f.btnClearBase.PerformClick()
            ' Clearing the base row leaves the results and the width warning from the last
            ' calculation untouched.
            Assert.Equal({"", "", "178", "100", "端数あり"}, {f.txtBaseW.Text, f.txtBaseH.Text, f.txtResultW.Text, f.txtResultH.Text, f.lblWarnW.Text})
            ' A height warning is set by hand so the next assertion shows that clearing the
            ' results empties both warning labels.
            f.lblWarnH.Text = "桁数オーバー"
            f.btnClearResult.PerformClick()
            Assert.Equal({"", "", "", ""}, {f.txtResultW.Text, f.txtResultH.Text, f.lblWarnW.Text, f.lblWarnH.Text})
        End Using
    End Sub
End Class
