''' <summary>
''' Gathers viewer settings from a control panel and writes them into shared variables such as XRot,
''' Gain, BondWidth, XShift and Zoom. Load copies the current values into the controls, and each
''' later edit, button press or selection stores its value and then calls UpdateAll. Rotation
''' buttons don't set the angles directly: they write into the matching text box, whose TextChanged
''' handler wraps the angle into -180..180 and stores it. Pan and zoom buttons change a shift or
''' zoom value and call ShiftAndZoom before UpdateAll, and the axis check box switches three
''' MainWindow chart series on or off.
''' </summary>
Public Class ControlWindow

    Private Sub ControlWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Assigning Text raises each box's TextChanged handler, so these lines already store the
        ' values back and call UpdateAll while the form loads.
        XTextBox.Text = XRot
        YTextBox.Text = YRot
        ZTextBox.Text = ZRot

        GainTextBox.Text = Gain
        CenterTextBox.Text = Center

        WidthTextBox.Text = BondWidth

        WidthModeCheckBox.Text = "Follow"
        WidthModeCheckBox.Checked = False

        AxisCheckBox.Text = "Show"
        AxisCheckBox.Checked = False


        ParameterTableComboBox.Items.Add("Aromaticity Index, Bird (1985)")
        ParameterTableComboBox.Items.Add("rHOMA Model, Krygowski, (1993)")
        ' The stored index must be 0 or 1 to match the two entries just added, or setting
        ' SelectedIndex throws; the assignment raises SelectedIndexChanged, which writes the same
        ' index back and calls UpdateAll.
        ParameterTableComboBox.SelectedIndex = ParameterTableIndexNumber

        GradationComboBox.Items.Add("BR")
        GradationComboBox.Items.Add("BMR")
        GradationComboBox.Items.Add("BGR")
        GradationComboBox.Items.Add("Monochrome")
        GradationComboBox.Items.Add("Constant")

        ' The same holds for the five gradation entries, so GradationIndexNumber must lie in 0 to
        ' 4.
        GradationComboBox.SelectedIndex = GradationIndexNumber

    End Sub

    'ボタンクリックでのX軸動かす機能
    Private Sub XLLLButton_Click(sender As Object, e As EventArgs) Handles XLLLButton.Click
        ' Steps are 30, 5 and 1 degrees from the stored angle, which a box still being typed in
        ' leaves as it was. This assignment fires XTextBox_TextChanged, which wraps the angle and
        ' stores XRot before the UpdateAll below runs.
        XTextBox.Text = XRot - 30
        UpdateAll()
    End Sub

    Private Sub XLLButton_Click(sender As Object, e As EventArgs) Handles XLLButton.Click
        XTextBox.Text = XRot - 5
        UpdateAll()
    End Sub

    Private Sub XLButton_Click(sender As Object, e As EventArgs) Handles XLButton.Click
        XTextBox.Text = XRot - 1
        UpdateAll()
    End Sub

    Private Sub XRButton_Click(sender As Object, e As EventArgs) Handles XRButton.Click
        XTextBox.Text = XRot + 1
        UpdateAll()
    End Sub

    Private Sub XRRButton_Click(sender As Object, e As EventArgs) Handles XRRButton.Click
        XTextBox.Text = XRot + 5
        UpdateAll()
    End Sub

    Private Sub XRRRButton_Click(sender As Object, e As EventArgs) Handles XRRRButton.Click
        XTextBox.Text = XRot + 30
        UpdateAll()
    End Sub

    'ボタンクリックでのY軸を動かす機能
    Private Sub YLLLButton_Click(sender As Object, e As EventArgs) Handles YLLLButton.Click
        ' Y and Z steps take the same route as X: write to the box, let its TextChanged handler
        ' wrap and store the angle, then call UpdateAll.
        YTextBox.Text = YRot - 30
        UpdateAll()
    End Sub

    Private Sub YLLButton_Click(sender As Object, e As EventArgs) Handles YLLButton.Click
        YTextBox.Text = YRot - 5
        UpdateAll()
    End Sub

    Private Sub YLButton_Click(sender As Object, e As EventArgs) Handles YLButton.Click
        YTextBox.Text = YRot - 1
        UpdateAll()
    End Sub

    Private Sub YRButton_Click(sender As Object, e As EventArgs) Handles YRButton.Click
        YTextBox.Text = YRot + 1
        UpdateAll()
    End Sub

    Private Sub YRRButton_Click(sender As Object, e As EventArgs) Handles YRRButton.Click
        YTextBox.Text = YRot + 5
        UpdateAll()
    End Sub

    Private Sub YRRRButton_Click(sender As Object, e As EventArgs) Handles YRRRButton.Click
        YTextBox.Text = YRot + 30
        UpdateAll()
    End Sub

    'ボタンクリックでのZ軸を動かす機能
    Private Sub ZLLLButton_Click(sender As Object, e As EventArgs) Handles ZLLLButton.Click
        ZTextBox.Text = ZRot - 30
        UpdateAll()
    End Sub

    Private Sub ZLLButton_Click(sender As Object, e As EventArgs) Handles ZLLButton.Click
        ZTextBox.Text = ZRot - 5
        UpdateAll()
    End Sub

    Private Sub ZLButton_Click(sender As Object, e As EventArgs) Handles ZLButton.Click
        ZTextBox.Text = ZRot - 1
        UpdateAll()
    End Sub

    Private Sub ZRButton_Click(sender As Object, e As EventArgs) Handles ZRButton.Click
        ZTextBox.Text = ZRot + 1
        UpdateAll()
    End Sub

    Private Sub ZRRButton_Click(sender As Object, e As EventArgs) Handles ZRRButton.Click
        ZTextBox.Text = ZRot + 5
        UpdateAll()
    End Sub

    Private Sub ZRRRButton_Click(sender As Object, e As EventArgs) Handles ZRRRButton.Click
        ZTextBox.Text = ZRot + 30
        UpdateAll()
    End Sub

    'テキストボックスからの分子回転角の入力
    Private Sub XTextBox_TextChanged(sender As Object, e As EventArgs) Handles XTextBox.TextChanged
        ' Text that is not a number yet, such as an empty box or a lone minus sign, is skipped.
        If Not IsNumeric(XTextBox.Text) Then Exit Sub
        ' Only one 360 step is applied here, but writing Text runs this handler again on the new
        ' value, so it keeps wrapping until it fits: 200 becomes -160; 600 becomes 240, then -120
        ' in the nested call; -190 becomes 170.
        If CDbl(XTextBox.Text) > 180 Then
            XTextBox.Text = (-180) + (CDbl(XTextBox.Text) - 180)
        ElseIf CDbl(XTextBox.Text) < (-180) Then
            XTextBox.Text = 180 + (CDbl(XTextBox.Text) + 180)
        ElseIf CDbl(XTextBox.Text) <= 180 AndAlso CDbl(XTextBox.Text) >= (-180) Then
        Else
            XTextBox.Text = XRot
        End If

        ' After a wrap, the nested call has already stored the wrapped angle and run UpdateAll, so
        ' this line stores the same value again and UpdateAll runs once more.
        XRot = CDbl(XTextBox.Text)
        UpdateAll()
    End Sub

    Private Sub YTextBox_TextChanged(sender As Object, e As EventArgs) Handles YTextBox.TextChanged
        If Not IsNumeric(YTextBox.Text) Then Exit Sub
        ' Same wrapping rule as for X, applied to YRot.
        If CDbl(YTextBox.Text) > 180 Then
            YTextBox.Text = (-180) + (CDbl(YTextBox.Text) - 180)
        ElseIf CDbl(YTextBox.Text) < (-180) Then
            YTextBox.Text = 180 + (CDbl(YTextBox.Text) + 180)
        ElseIf CDbl(YTextBox.Text) <= 180 AndAlso CDbl(YTextBox.Text) >= (-180) Then
        Else
            YTextBox.Text = YRot
        End If

        YRot = CDbl(YTextBox.Text)
        UpdateAll()
    End Sub

    Private Sub ZTextBox_TextChanged(sender As Object, e As EventArgs) Handles ZTextBox.TextChanged
        If Not IsNumeric(ZTextBox.Text) Then Exit Sub
        If CDbl(ZTextBox.Text) > 180 Then
            ZTextBox.Text = (-180) + (CDbl(ZTextBox.Text) - 180)
        ElseIf CDbl(ZTextBox.Text) < (-180) Then
            ZTextBox.Text = 180 + (CDbl(ZTextBox.Text) + 180)
        ElseIf CDbl(ZTextBox.Text) <= 180 AndAlso CDbl(ZTextBox.Text) >= (-180) Then
        Else
            ZTextBox.Text = ZRot
        End If

        ZRot = CDbl(ZTextBox.Text)
        UpdateAll()
    End Sub

    'テキストボックスからのGain,Centerの入力
    Private Sub GainTextBox_TextChanged(sender As Object, e As EventArgs) Handles GainTextBox.TextChanged
        ' A box that holds no number yet is skipped because CDbl would throw on it, and clearing
        ' the box before typing a new value, or starting it with "-" or ".", is normal.
        If Not IsNumeric(GainTextBox.Text) Then
            Exit Sub
        Else
            ' Gain, Center and BondWidth accept any number typed, including zero and negatives; no
            ' range is checked here.
            Gain = CDbl(GainTextBox.Text)
            UpdateAll()
        End If
    End Sub

    Private Sub CenterTextBox_TextChanged(sender As Object, e As EventArgs) Handles CenterTextBox.TextChanged
        If Not IsNumeric(CenterTextBox.Text) Then
            Exit Sub
        Else
            Center = CDbl(CenterTextBox.Text)
            UpdateAll()
        End If

    End Sub

    'パラメーターテーブルの選択に合わせて値の変更を実行
    Private Sub ParameterTableComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ParameterTableComboBox.SelectedIndexChanged
        ' The list position itself is stored, so the order of the items added in Load ties each
        ' entry to its index: Bird is 0 and the rHOMA model is 1.
        ParameterTableIndexNumber = ParameterTableComboBox.SelectedIndex

        UpdateAll()
    End Sub

    '配色の選択に合わせて値の変更と実行
    Private Sub GradationComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GradationComboBox.SelectedIndexChanged
        ' GradationIndexNumber likewise runs from 0 for BR to 4 for Constant, in the order the
        ' items are added in Load.
        GradationIndexNumber = GradationComboBox.SelectedIndex

        UpdateAll()
    End Sub

    '結合部の太さのテキストボックス処理
    Private Sub WidthTextBox_TextChanged(sender As Object, e As EventArgs) Handles WidthTextBox.TextChanged
        If Not IsNumeric(WidthTextBox.Text) Then
            Exit Sub
        Else
            BondWidth = CDbl(WidthTextBox.Text)
            UpdateAll()
        End If
    End Sub

    '結合部の太さのチェックボックス処理
    Private Sub WidthModeCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles WidthModeCheckBox.CheckedChanged
        ' The label shows the current mode: checked reads Constant, unchecked reads Follow, and
        ' WidthMode gets True for Constant.
        If WidthModeCheckBox.Checked = True Then
            WidthModeCheckBox.Text = "Constant"
        Else
            WidthModeCheckBox.Text = "Follow"
        End If

        WidthMode = WidthModeCheckBox.Checked
        UpdateAll()
    End Sub


    '表示画面の移動機能
    Private Sub UpButton_Click(sender As Object, e As EventArgs) Handles UpButton.Click
        ' Each press moves by 2.5% of the visible axis span, so the step grows with the range
        ' shown: an axis from -10 to 10 gives a shift of 0.5.
        YShift += 0.025 * (MainWindow.MainChart.ChartAreas(0).AxisY.Maximum - MainWindow.MainChart.ChartAreas(0).AxisY.Minimum)
        ShiftAndZoom()
        UpdateAll()

    End Sub

    Private Sub DownButton_Click(sender As Object, e As EventArgs) Handles DownButton.Click
        YShift -= 0.025 * (MainWindow.MainChart.ChartAreas(0).AxisY.Maximum - MainWindow.MainChart.ChartAreas(0).AxisY.Minimum)
        ShiftAndZoom()
        UpdateAll()

    End Sub

    Private Sub LeftButton_Click(sender As Object, e As EventArgs) Handles LeftButton.Click
        ' Left and right use the X axis span the same way, subtracting for left and adding for
        ' right.
        XShift -= 0.025 * (MainWindow.MainChart.ChartAreas(0).AxisX.Maximum - MainWindow.MainChart.ChartAreas(0).AxisX.Minimum)
        ShiftAndZoom()
        UpdateAll()
    End Sub

    Private Sub RightButton_Click(sender As Object, e As EventArgs) Handles RightButton.Click
        XShift += 0.025 * (MainWindow.MainChart.ChartAreas(0).AxisX.Maximum - MainWindow.MainChart.ChartAreas(0).AxisX.Minimum)
        ShiftAndZoom()

        UpdateAll()
    End Sub

    Private Sub ZoomUpButton_Click(sender As Object, e As EventArgs) Handles ZoomUpButton.Click
        ' Zoom is multiplied rather than stepped, so its sign stays as it is; the two factors are
        ' not exact inverses, and one press of each leaves Zoom at 0.999375 of its start.
        Zoom *= 0.975
        ShiftAndZoom()
        UpdateAll()
    End Sub

    Private Sub ZoomDownButton_Click(sender As Object, e As EventArgs) Handles ZoomDownButton.Click
        Zoom *= 1.025
        ShiftAndZoom()
        UpdateAll()
    End Sub

    Private Sub AxisCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles AxisCheckBox.CheckedChanged
        If AxisCheckBox.Checked = False Then
            AxisCheckBox.Text = "Show"
            ' The three series from Mol2BondNumber through Mol2BondNumber + 2 are toggled:
            ' unchecked enables them and checked disables them. Nothing is stored and UpdateAll is
            ' not called, so only their Enabled flags change.
            For n = Mol2BondNumber To Mol2BondNumber + 2
                MainWindow.MainChart.Series(n).Enabled = True
            Next
        Else
            AxisCheckBox.Text = "Hide"
            For n = Mol2BondNumber To Mol2BondNumber + 2
                MainWindow.MainChart.Series(n).Enabled = False
            Next
        End If

    End Sub

End Class
