' Works out aspect ratios for a width and height. The base size can be typed in, or taken from the
' clipboard image, the primary screen or the last result. After btnCalc_Click validates the
' fields, ExecCalculation picks one of two paths. If both result fields are empty, CalcRatio
' reduces the base to its lowest ratio. Otherwise CalcSize scales the base to fill the missing
' result side, and both paths share IsDivisible.
Imports System.ComponentModel

Public Class frmMain

    Private Const DeveloperURL As String = "http://www.developer-site.example"

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' ToString(3) shows major.minor.build and leaves out the revision.
        lblVer.Text = "ver." & My.Application.Info.Version.ToString(3)
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        mnuImport.Show(MousePosition)
    End Sub

    Private Sub mnuImport_Opening(sender As Object, e As CancelEventArgs) Handles mnuImport.Opening
        ' This runs on every opening, so the item follows the clipboard's current contents.
        mniFromClipboardImage.Enabled = Clipboard.ContainsImage
    End Sub

    Private Sub mniFromClipboardImage_Click(sender As Object, e As EventArgs) Handles mniFromClipboardImage.Click
        ' The item is enabled only when the clipboard held an image at opening, and the image is
        ' disposed once its size has been read.
        Dim img As Image = Clipboard.GetImage
        txtBaseW.Value = img.Width
        txtBaseH.Value = img.Height
        img.Dispose()
    End Sub

    Private Sub mniFromDesktop_Click(sender As Object, e As EventArgs) Handles mniFromDesktop.Click
        Dim rect As Rectangle = Screen.PrimaryScreen.Bounds
        txtBaseW.Value = rect.Width
        txtBaseH.Value = rect.Height
    End Sub

    Private Sub mniFromResult_Click(sender As Object, e As EventArgs) Handles mniFromResult.Click
        ' Copying as text means empty result fields also empty the base.
        txtBaseW.Text = txtResultW.Text
        txtBaseH.Text = txtResultH.Text
    End Sub

    Private Sub btnClearBase_Click(sender As Object, e As EventArgs) Handles btnClearBase.Click
        txtBaseW.Text = String.Empty
        txtBaseH.Text = String.Empty
    End Sub

    Private Sub btnClearResult_Click(sender As Object, e As EventArgs) Handles btnClearResult.Click
        txtResultW.Text = String.Empty
        txtResultH.Text = String.Empty
        lblWarnW.Text = String.Empty
        lblWarnH.Text = String.Empty
    End Sub

    Private Sub btnCalc_Click(sender As Object, e As EventArgs) Handles btnCalc.Click

        ' Both base values are required, but result values may be empty because an empty result is
        ' the value to be computed.
        If IsNothing(txtBaseW.Value) OrElse IsNothing(txtBaseH.Value) Then
            MsgBox("基準の値を入力してください", vbExclamation, "エラー")
            Exit Sub
        End If

        ' Zero is rejected in every filled field because CalcSize divides by base sides.
        If txtBaseW.Value = 0 OrElse txtBaseH.Value = 0 OrElse (Not IsNothing(txtResultW.Value) AndAlso txtResultW.Value = 0) OrElse (Not IsNothing(txtResultH.Value) AndAlso txtResultH.Value = 0) Then
            MsgBox("0は指定できません", vbExclamation, "エラー")
            Exit Sub
        End If

        ExecCalculation()
    End Sub

    Private Sub lblVer_Click(sender As Object, e As EventArgs) Handles lblVer.Click
        Diagnostics.Process.Start(DeveloperURL)
    End Sub

    Private Sub picHelp_Click(sender As Object, e As EventArgs) Handles picHelp.Click
        Diagnostics.Process.Start(Application.StartupPath & "\CalcAR.chm")
    End Sub

    Private Sub ExecCalculation()
        ' The warnings are cleared first so they only describe the latest result.
        lblWarnW.Text = String.Empty
        lblWarnH.Text = String.Empty

        If IsNothing(txtResultW.Value) AndAlso IsNothing(txtResultH.Value) Then
            CalcRatio()
        Else
            CalcSize()
        End If
    End Sub

    ''' <summary>
    ''' Tries divisors upward from 2 and moves on only when a divisor fails, so repeated factors are
    ''' removed. For 1920x1080, dividing by 2 three times gives 240x135, 3 gives 80x45 and 5 gives
    ''' 16x9.
    ''' </summary>
    Private Sub CalcRatio()
        Dim divideNum As Integer = 2
        Dim f_w As Integer = txtBaseW.Value
        Dim f_h As Integer = txtBaseH.Value
        Dim judgeNum As Integer = 0

        'スピード上げるため、短い方の辺で判定
        If f_w > f_h Then
            judgeNum = f_h
        Else
            judgeNum = f_w
        End If

        Do
            If IsDivisible(f_w, divideNum) AndAlso IsDivisible(f_h, divideNum) Then
                f_w = f_w \ divideNum
                f_h = f_h \ divideNum
            Else
                divideNum = divideNum + 1
            End If
        Loop Until divideNum > judgeNum

        txtResultW.Value = f_w
        txtResultH.Value = f_h
    End Sub

    ''' <summary>
    ''' Cross-multiplies to get the missing side. For base 16x9 and height 1080, 1080*16/9 = 1920
    ''' exactly. For height 1000, the value 1777.78 is shown as 1778 and flagged.
    ''' </summary>
    Private Sub CalcSize()
        Dim bW As Integer = txtBaseW.Value
        Dim bH As Integer = txtBaseH.Value
        Dim r_int As Long
        Dim r_str As String

        If IsNothing(txtResultW.Value) Then

            ' Because r_int is a Long, its products with the base sides are computed as Long.
            r_int = txtResultH.Value

            Dim rtn As Double = Math.Round((r_int * bW) / bH)
            r_str = rtn.ToString

            ' A result too long for the field is blanked and flagged instead of written.
            If r_str.Length > txtResultW.MaxLength Then
                lblWarnW.Text = "桁数オーバー"
                txtResultW.Text = String.Empty
                Exit Sub
            End If

            ' Exactness is tested on the integer product, not on the rounded value.
            If IsDivisible(r_int * bW, bH) = False Then
                lblWarnW.Text = "端数あり"
            End If

            txtResultW.Text = r_str

        Else
            ' This branch also runs when both result fields are filled, so the width is kept and
            ' the height is recomputed.
            r_int = txtResultW.Value

            Dim rtn As Double = Math.Round((r_int * bH) / bW)
            r_str = rtn.ToString

            If r_str.Length > txtResultH.MaxLength Then
                lblWarnH.Text = "桁数オーバー"
                txtResultH.Text = String.Empty
                Exit Sub
            End If

            If IsDivisible(r_int * bH, bW) = False Then
                lblWarnH.Text = "端数あり"
            End If

            txtResultH.Text = r_str

        End If

    End Sub

    Private Function IsDivisible(ByVal A As Long, ByVal B As Integer) As Boolean
        Return (A Mod B = 0)
    End Function
End Class
