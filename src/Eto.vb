''' <summary>
''' Converts between a year and its sixty-year stem-and-branch name on a form: Y2E takes the year's
''' remainder mod 10 as the stem and mod 12 as the branch, and E2Y reverses that mapping to list the
''' years with a chosen pair inside a chosen century. The calculate button runs whichever of the two
''' the option buttons select, and the option handler keeps only the matching input group enabled.
''' Bad input is reported by message box and leaves the result unchanged, except that Y2E clears it
''' for year zero.
''' </summary>
Public Class Eto

    Private Sub Eto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 初期値の設定
        numYear.Value = DateTime.Today.Year
        ' Century holding the current year, with years 1-100 as the first: 2024 gives 2023 \ 100 +
        ' 1 = 21.
        numCentury.Value = (DateTime.Today.Year - 1) \ 100 + 1

    End Sub

    Private Sub cmdCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click

        ' When neither option is checked, nothing is calculated.
        If optY2E.Checked Then
            Y2E()
        ElseIf optE2Y.Checked Then
            E2Y()
        End If

    End Sub


    ''' <summary>
    ''' Fires on both checking and unchecking, so each toggle leaves exactly one of the two groups
    ''' enabled.
    ''' </summary>
    Private Sub optY2E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optY2E.CheckedChanged

        If optY2E.Checked Then
            grpY2E.Enabled = True
            grpE2Y.Enabled = False
        Else
            grpY2E.Enabled = False
            grpE2Y.Enabled = True
        End If

    End Sub


    ''' <summary>西暦から干支を求める</summary>
    Public Sub Y2E()

        ' 存在しない年数による計算エラーへの対応
        If numYear.Value = 0 Then
            ' Year zero is refused because negative years are shifted up by one below, so 0 would
            ' share a name with -1.
            MsgBox("グレゴリオ暦やユリウス暦に0年は存在しません。", _
                   MsgBoxStyle.Exclamation, "注意")
            txtResultEto.Text = Nothing
            Exit Sub
        End If

        Dim intYear, intKan, intShi As Integer
        Dim strKanji, strYomi As String

        intYear = 0

        ' 紀元前の年数を変換
        If numYear.Value < 0 Then
            ' Closes the gap at year zero so the cycle runs on unbroken: -1 becomes 0, which has
            ' the same remainders as 60.
            intYear = numYear.Value + 1
        Else
            intYear = numYear.Value
        End If

        ' A remainder of 0 maps to 庚 and to 申. For example, 2024 gives 4 and 8, which is 甲辰.
        intKan = intYear Mod 10
        intShi = intYear Mod 12

        ' VB Mod keeps the dividend's sign, so negative remainders are lifted into 0-9 and 0-11:
        ' -16 gives -6 and -4, which become 4 and 8.
        If intKan < 0 Then intKan = intKan + 10
        If intShi < 0 Then intShi = intShi + 12

        strKanji = Nothing
        strYomi = Nothing

        Select Case intKan
            Case 0
                strKanji = "庚" : strYomi = "かのえ"
            Case 1
                strKanji = "辛" : strYomi = "かのと"
            Case 2
                strKanji = "壬" : strYomi = "みずのえ"
            Case 3
                strKanji = "癸" : strYomi = "みずのと"
            Case 4
                strKanji = "甲" : strYomi = "きのえ"
            Case 5
                strKanji = "乙" : strYomi = "きのと"
            Case 6
                strKanji = "丙" : strYomi = "ひのえ"
            Case 7
                strKanji = "丁" : strYomi = "ひのと"
            Case 8
                strKanji = "戊" : strYomi = "つちのえ"
            Case 9
                strKanji = "己" : strYomi = "つちのと"
        End Select

        Select Case intShi
            Case 0
                strKanji = strKanji & "申" : strYomi = strYomi & "さる"
            Case 1
                strKanji = strKanji & "酉" : strYomi = strYomi & "とり"
            Case 2
                strKanji = strKanji & "戌" : strYomi = strYomi & "いぬ"
            Case 3
                strKanji = strKanji & "亥" : strYomi = strYomi & "い"
            Case 4
                strKanji = strKanji & "子" : strYomi = strYomi & "ね"
            Case 5
                strKanji = strKanji & "丑" : strYomi = strYomi & "うし"
            Case 6
                strKanji = strKanji & "寅" : strYomi = strYomi & "とら"
            Case 7
                strKanji = strKanji & "卯" : strYomi = strYomi & "う"
            Case 8
                strKanji = strKanji & "辰" : strYomi = strYomi & "たつ"
            Case 9
                strKanji = strKanji & "巳" : strYomi = strYomi & "み"
            Case 10
                strKanji = strKanji & "午" : strYomi = strYomi & "うま"
            Case 11
                strKanji = strKanji & "未" : strYomi = strYomi & "ひつじ"
        End Select

        ' Shows the kanji pair followed by its reading in full-width parentheses.
        txtResultEto.Text = strKanji & "（" & strYomi & "）"


    End Sub


    ''' <summary>干支から西暦を求める</summary>
    Public Sub E2Y()

        ' 入力エラーへの対応
        If cboKan.SelectedIndex = -1 Or cboShi.SelectedIndex = -1 Then
            ' A stem and a branch must both be picked before anything is calculated.
            MsgBox("干支を選択して下さい。", MsgBoxStyle.Exclamation, "注意")
            Exit Sub
        End If

        ' 存在しない世紀数による計算エラーへの対応
        If numCentury.Value = 0 Then
            MsgBox("グレゴリオ暦やユリウス暦に0世紀は存在しません。", _
                   MsgBoxStyle.Exclamation, "注意")
            Exit Sub
        End If

        Dim intAd, intKan, intShi, intCentury As Integer

        intKan = 0 : intShi = 0 : intAd = 0
        intCentury = numCentury.Value

        ' 各干支のインデックス
        intKan = cboKan.SelectedIndex + 4
        ' Adds 4 so that combo index 0 lands on remainder 4, wrapping past 9 for stems and past 11
        ' for branches.
        If intKan >= 10 Then intKan = intKan - 10
        intShi = cboShi.SelectedIndex + 4
        If intShi >= 12 Then intShi = intShi - 12

        ' 存在しない組合せへの対応
        If (cboKan.SelectedIndex + cboShi.SelectedIndex) Mod 2 = 1 Then
            ' Stem and branch advance together, so a pair exists only when both indices have the
            ' same parity.
            MsgBox("選択した干支の組合せは存在しません。", MsgBoxStyle.Exclamation, "注意")
            Exit Sub
        End If

        ' Finds the first year from 1 to 60 with both remainders: remainders 4 and 8 give 44.
        Do
            intAd = intAd + 1
        Loop Until intAd Mod 10 = intKan And intAd Mod 12 = intShi

        ' 通常の（紀元以降の）世紀数の場合の計算
        If intCentury > 0 Then
            ' 世紀の最小値まで足す
            Do Until intAd > (intCentury - 1) * 100
                ' Steps by whole cycles into the century: for the 21st century, 44 climbs to 2024.
                intAd = intAd + 60
            Loop

            ' 指定世紀内必ず1つ、2つ以上となる可能性があることに対応
            If intAd <= intCentury * 100 - 60 Then
                ' A second match 60 years later still fits when the first is at most 40 years into
                ' the century: 2024 ≤ 2040, so both 2024 and 2084 are shown.
                txtResultYear.Text = intAd & "年" & " Or " & _
                                     intAd + 60 & "年"
            Else
                txtResultYear.Text = intAd & "年"
            End If

            ' 紀元前の世紀の場合の計算
        ElseIf intCentury < 0 Then
            ' 世紀の最大値まで引く
            ' この際必ず1つ、2つ以上となる可能性があることに対応
            intAd = intAd - 61

            ' Subtracting 61 above goes back one cycle and converts to BC numbering, where -1 is
            ' the year before 1. The loop then descends below the century's upper bound: for the
            ' 1st century BC, 44 becomes -17.
            Do Until intAd < (intCentury + 1) * 100
                intAd = intAd - 60
            Loop

            ' Checks whether a second match 60 years earlier still lies within the century: -17 ≥
            ' -40, so both -77 and -17 are shown.
            If intAd >= intCentury * 100 + 60 Then
                txtResultYear.Text = intAd - 60 & "年" & " Or " & _
                                     intAd & "年"
            Else
                txtResultYear.Text = intAd & "年"
            End If

        End If

    End Sub


End Class
