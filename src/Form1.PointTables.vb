Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This fills every lookup table the form reads, then fills ComboBox14 and calls Time_Combobox
    ''' and fourbar. Both calls and the SelectedIndex change come after all tables are filled, so
    ''' anything they trigger sees complete data. Every table is indexed from 1, and index 0 is
    ''' never assigned here.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This runs before any table is filled, so a CheckedChanged handler that reads the tables
        ' would find them unset at this point.
        RadioButton1.Checked = True

        '----------------------------------------------------------------子午流注-----------

        day_gun_ZiwuShiufonNajia(1, 1, 1) = "" : day_gun_ZiwuShiufonNajiaRemark(1, 1, 1) = "沒有開穴"
        ' day_gun_ZiwuShiufonNajia(stem, branch, k) has stem 1 to 10 and branch 1 to 12, in the
        ' order used by the Linggui tables below (甲 = 1, 子 = 1). Every (stem, branch) pair here
        ' gets two entries, at k and at k + 5. The remark table is indexed the same way. An empty
        ' point name always goes with the remark 沒有開穴, so a lookup has to test for "" rather than
        ' show it as a point.
        day_gun_ZiwuShiufonNajia(1, 1, 6) = "陽輔" : day_gun_ZiwuShiufonNajiaRemark(1, 1, 6) = "膽經經穴屬火"

        ' Each remark names the meridian, the point class and the element, e.g. 肝經滎穴屬火.
        day_gun_ZiwuShiufonNajia(2, 2, 1) = "行間" : day_gun_ZiwuShiufonNajiaRemark(2, 2, 1) = "肝經滎穴屬火"
        ' The two slots of a pair vary independently: (2, 2) fills only slot 1, (1, 1) fills only
        ' slot 6, (6, 6) fills both and (7, 7) fills neither, so neither slot can be inferred from
        ' the other.
        day_gun_ZiwuShiufonNajia(2, 2, 6) = "" : day_gun_ZiwuShiufonNajiaRemark(2, 2, 6) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(3, 3, 1) = "" : day_gun_ZiwuShiufonNajiaRemark(3, 3, 1) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(3, 3, 6) = "小海" : day_gun_ZiwuShiufonNajiaRemark(3, 3, 6) = "小腸經合穴屬土"

        ' Several names in one cell are joined with 、, and the remark lists them in the same order
        ' with each point's role. For example, (4, 4, 1) holds 神門, 太谿 and 大陵.
        day_gun_ZiwuShiufonNajia(4, 4, 1) = "神門、太谿、大陵" : day_gun_ZiwuShiufonNajiaRemark(4, 4, 1) = "心經俞穴神門屬土，腎經原穴太谿，心包經原穴大陵"
        day_gun_ZiwuShiufonNajia(4, 4, 6) = "" : day_gun_ZiwuShiufonNajiaRemark(4, 4, 6) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(5, 5, 1) = "" : day_gun_ZiwuShiufonNajiaRemark(5, 5, 1) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(5, 5, 6) = "支溝" : day_gun_ZiwuShiufonNajiaRemark(5, 5, 6) = "三焦經經穴屬火"


        day_gun_ZiwuShiufonNajia(6, 6, 1) = "商丘" : day_gun_ZiwuShiufonNajiaRemark(6, 6, 1) = "脾經經穴屬金"
        day_gun_ZiwuShiufonNajia(6, 6, 6) = "隱白" : day_gun_ZiwuShiufonNajiaRemark(6, 6, 6) = "脾經井穴屬木"


        day_gun_ZiwuShiufonNajia(7, 7, 1) = "" : day_gun_ZiwuShiufonNajiaRemark(7, 7, 1) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(7, 7, 6) = "" : day_gun_ZiwuShiufonNajiaRemark(7, 7, 6) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(8, 8, 1) = "尺澤" : day_gun_ZiwuShiufonNajiaRemark(8, 8, 1) = "肺經合穴屬水"
        day_gun_ZiwuShiufonNajia(8, 8, 6) = "魚際" : day_gun_ZiwuShiufonNajiaRemark(8, 8, 6) = "肺經滎穴屬火"


        day_gun_ZiwuShiufonNajia(9, 9, 1) = "" : day_gun_ZiwuShiufonNajiaRemark(9, 9, 1) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(9, 9, 6) = "" : day_gun_ZiwuShiufonNajiaRemark(9, 9, 6) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(10, 10, 1) = "中衝" : day_gun_ZiwuShiufonNajiaRemark(10, 10, 1) = "心包經井穴屬木"
        ' This remark joins its two parts with 、 while the one at (4, 4, 1) uses ，, so splitting
        ' remarks on a single separator would not line them up with the point names in every cell.
        day_gun_ZiwuShiufonNajia(10, 10, 6) = "太谿、太白" : day_gun_ZiwuShiufonNajiaRemark(10, 10, 6) = "腎經俞穴太谿屬土、脾經原穴太白"


        ' Branches 11 and 12 wrap the stem back to the start of the cycle: for k = 1, branch 11
        ' gives (10 + 0) Mod 10 + 1 = 1 and branch 12 gives (11 + 0) Mod 10 + 1 = 2, so block 1
        ' ends with (1, 11) and (2, 12).
        day_gun_ZiwuShiufonNajia(1, 11, 1) = "足竅陰" : day_gun_ZiwuShiufonNajiaRemark(1, 11, 1) = "膽經井穴屬金"
        day_gun_ZiwuShiufonNajia(1, 11, 6) = "" : day_gun_ZiwuShiufonNajiaRemark(1, 11, 6) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(2, 12, 1) = "" : day_gun_ZiwuShiufonNajiaRemark(2, 12, 1) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(2, 12, 6) = "中封" : day_gun_ZiwuShiufonNajiaRemark(2, 12, 6) = "肝經經穴屬金"
        '--------------------------------------------
        day_gun_ZiwuShiufonNajia(3, 1, 2) = "前谷" : day_gun_ZiwuShiufonNajiaRemark(3, 1, 2) = "小腸經滎穴屬水"
        ' Block k covers 12 consecutive pairs of the sixty-pair stem and branch cycle: stem =
        ' ((branch - 1) + 2 * (k - 1)) Mod 10 + 1. For k = 2 and branch 9 that gives (8 + 2) Mod
        ' 10 + 1 = 1, hence the entry (1, 9, 2). Blocks k = 1 to 5 together cover all sixty pairs
        ' once, and each pair also gets a slot at k + 5. Stem and branch therefore always share
        ' parity; an odd stem with an even branch never gets an entry.
        day_gun_ZiwuShiufonNajia(3, 1, 7) = "" : day_gun_ZiwuShiufonNajiaRemark(3, 1, 7) = "沒有開穴"



        ' Within a block the stem rises by one for each branch; for k = 2 and branch 2 the formula
        ' gives (1 + 2) Mod 10 + 1 = 4.
        day_gun_ZiwuShiufonNajia(4, 2, 2) = "" : day_gun_ZiwuShiufonNajiaRemark(4, 2, 2) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(4, 2, 7) = "少海" : day_gun_ZiwuShiufonNajiaRemark(4, 2, 7) = "心經合穴屬水"


        ' In every multi-name cell, the remark calls the first name a 俞穴 and gives it an element.
        ' Each later name is called a 原穴 and gets no element.
        day_gun_ZiwuShiufonNajia(5, 3, 2) = "陷谷、丘墟" : day_gun_ZiwuShiufonNajiaRemark(5, 3, 2) = "胃經俞穴陷谷屬木、膽經原穴丘墟"
        day_gun_ZiwuShiufonNajia(5, 3, 7) = "" : day_gun_ZiwuShiufonNajiaRemark(5, 3, 7) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(6, 4, 2) = "" : day_gun_ZiwuShiufonNajiaRemark(6, 4, 2) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(6, 4, 7) = "間使" : day_gun_ZiwuShiufonNajiaRemark(6, 4, 7) = "心包經經穴屬金"


        day_gun_ZiwuShiufonNajia(7, 5, 2) = "陽谿" : day_gun_ZiwuShiufonNajiaRemark(7, 5, 2) = "大腸經經穴屬火"
        day_gun_ZiwuShiufonNajia(7, 5, 7) = "商陽" : day_gun_ZiwuShiufonNajiaRemark(7, 5, 7) = "大腸經井穴屬金"


        day_gun_ZiwuShiufonNajia(8, 6, 2) = "" : day_gun_ZiwuShiufonNajiaRemark(8, 6, 2) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(8, 6, 7) = "" : day_gun_ZiwuShiufonNajiaRemark(8, 6, 7) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(9, 7, 2) = "委中" : day_gun_ZiwuShiufonNajiaRemark(9, 7, 2) = "膀胱經合穴屬土"
        day_gun_ZiwuShiufonNajia(9, 7, 7) = "足通谷" : day_gun_ZiwuShiufonNajiaRemark(9, 7, 7) = "膀胱經滎穴屬水"


        day_gun_ZiwuShiufonNajia(10, 8, 2) = "" : day_gun_ZiwuShiufonNajiaRemark(10, 8, 2) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(10, 8, 7) = "" : day_gun_ZiwuShiufonNajiaRemark(10, 8, 7) = "沒有開穴"

        '----------------------------------------------------------------------------
        day_gun_ZiwuShiufonNajia(1, 9, 2) = "液門" : day_gun_ZiwuShiufonNajiaRemark(1, 9, 2) = "三焦經滎穴屬水"
        day_gun_ZiwuShiufonNajia(1, 9, 7) = "足臨泣、合谷" : day_gun_ZiwuShiufonNajiaRemark(1, 9, 7) = "膽經俞穴足臨泣屬木、大腸經原穴合谷"


        ' For branch 10 in block 2, (9 + 2) Mod 10 + 1 = 2, so the pair is (2, 10), with its cells
        ' at k = 2 and 2 + 5 = 7.
        day_gun_ZiwuShiufonNajia(2, 10, 2) = "大敦" : day_gun_ZiwuShiufonNajiaRemark(2, 10, 2) = "肝經井穴屬木"
        day_gun_ZiwuShiufonNajia(2, 10, 7) = "" : day_gun_ZiwuShiufonNajiaRemark(2, 10, 7) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(3, 11, 2) = "" : day_gun_ZiwuShiufonNajiaRemark(3, 11, 2) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(3, 11, 7) = "陽谷" : day_gun_ZiwuShiufonNajiaRemark(3, 11, 7) = "小腸經經穴屬火"

        day_gun_ZiwuShiufonNajia(4, 12, 2) = "少府" : day_gun_ZiwuShiufonNajiaRemark(4, 12, 2) = "心經滎穴屬火"
        day_gun_ZiwuShiufonNajia(4, 12, 7) = "" : day_gun_ZiwuShiufonNajiaRemark(4, 12, 7) = "沒有開穴"

        '------------------------------------------------
        day_gun_ZiwuShiufonNajia(5, 1, 3) = "" : day_gun_ZiwuShiufonNajiaRemark(5, 1, 3) = "沒有開穴"
        ' Block k = 3 starts at branch 1 with stem (0 + 4) Mod 10 + 1 = 5, and its second slot is
        ' 3 + 5 = 8.
        day_gun_ZiwuShiufonNajia(5, 1, 8) = "足三里" : day_gun_ZiwuShiufonNajiaRemark(5, 1, 8) = "胃經合穴屬土"


        day_gun_ZiwuShiufonNajia(6, 2, 3) = "太白、太衝" : day_gun_ZiwuShiufonNajiaRemark(6, 2, 3) = "脾經俞穴太白屬土、肝經原穴太衝"
        day_gun_ZiwuShiufonNajia(6, 2, 8) = "" : day_gun_ZiwuShiufonNajiaRemark(6, 2, 8) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(7, 3, 3) = "" : day_gun_ZiwuShiufonNajiaRemark(7, 3, 3) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(7, 3, 8) = "天井" : day_gun_ZiwuShiufonNajiaRemark(7, 3, 8) = "三焦經合穴屬土"


        day_gun_ZiwuShiufonNajia(8, 4, 3) = "經渠" : day_gun_ZiwuShiufonNajiaRemark(8, 4, 3) = "肺經經穴屬金"
        day_gun_ZiwuShiufonNajia(8, 4, 8) = "少商" : day_gun_ZiwuShiufonNajiaRemark(8, 4, 8) = "肺經井穴屬木"


        day_gun_ZiwuShiufonNajia(9, 5, 3) = "" : day_gun_ZiwuShiufonNajiaRemark(9, 5, 3) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(9, 5, 8) = "" : day_gun_ZiwuShiufonNajiaRemark(9, 5, 8) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(10, 6, 3) = "陰谷" : day_gun_ZiwuShiufonNajiaRemark(10, 6, 3) = "腎經合穴屬水"
        day_gun_ZiwuShiufonNajia(10, 6, 8) = "然谷" : day_gun_ZiwuShiufonNajiaRemark(10, 6, 8) = "腎經滎穴屬火"

        '------------------------------------------------
        day_gun_ZiwuShiufonNajia(1, 7, 3) = "" : day_gun_ZiwuShiufonNajiaRemark(1, 7, 3) = "沒有開穴"
        ' For branch 7 in block 3, (6 + 4) Mod 10 + 1 = 1, which is where this block wraps from
        ' stem 10 back to stem 1.
        day_gun_ZiwuShiufonNajia(1, 7, 8) = "" : day_gun_ZiwuShiufonNajiaRemark(1, 7, 8) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(2, 8, 3) = "勞宮" : day_gun_ZiwuShiufonNajiaRemark(2, 8, 3) = "心包經滎穴屬火"
        day_gun_ZiwuShiufonNajia(2, 8, 8) = "太衝、太淵" : day_gun_ZiwuShiufonNajiaRemark(2, 8, 8) = "肝經俞穴太衝屬土、肺經原穴太淵"


        day_gun_ZiwuShiufonNajia(3, 9, 3) = "少澤" : day_gun_ZiwuShiufonNajiaRemark(3, 9, 3) = "小腸經井穴屬金"
        day_gun_ZiwuShiufonNajia(3, 9, 8) = "" : day_gun_ZiwuShiufonNajiaRemark(3, 9, 8) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(4, 10, 3) = "" : day_gun_ZiwuShiufonNajiaRemark(4, 10, 3) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(4, 10, 8) = "靈道" : day_gun_ZiwuShiufonNajiaRemark(4, 10, 8) = "心經經穴屬金"

        day_gun_ZiwuShiufonNajia(5, 11, 3) = "內庭" : day_gun_ZiwuShiufonNajiaRemark(5, 11, 3) = "胃經滎穴屬水"
        day_gun_ZiwuShiufonNajia(5, 11, 8) = "" : day_gun_ZiwuShiufonNajiaRemark(5, 11, 8) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(6, 12, 3) = "" : day_gun_ZiwuShiufonNajiaRemark(6, 12, 3) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(6, 12, 8) = "陰陵泉" : day_gun_ZiwuShiufonNajiaRemark(6, 12, 8) = "脾經合穴屬水"
        '=================================================================
        day_gun_ZiwuShiufonNajia(7, 1, 4) = "三間、腕骨" : day_gun_ZiwuShiufonNajiaRemark(7, 1, 4) = "大腸經俞穴三間屬木、小腸經原穴腕骨"
        ' Block k = 4 starts at branch 1 with stem (0 + 6) Mod 10 + 1 = 7, and its second slot is
        ' 4 + 5 = 9.
        day_gun_ZiwuShiufonNajia(7, 1, 9) = "" : day_gun_ZiwuShiufonNajiaRemark(7, 1, 9) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(8, 2, 4) = "" : day_gun_ZiwuShiufonNajiaRemark(8, 2, 4) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(8, 2, 9) = "曲澤" : day_gun_ZiwuShiufonNajiaRemark(8, 2, 9) = "心包經合穴屬水"

        day_gun_ZiwuShiufonNajia(9, 3, 4) = "崑崙" : day_gun_ZiwuShiufonNajiaRemark(9, 3, 4) = "膀胱經經穴屬火"
        day_gun_ZiwuShiufonNajia(9, 3, 9) = "至陰" : day_gun_ZiwuShiufonNajiaRemark(9, 3, 9) = "膀胱經井穴屬金"


        day_gun_ZiwuShiufonNajia(10, 4, 4) = "" : day_gun_ZiwuShiufonNajiaRemark(10, 4, 4) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(10, 4, 9) = "" : day_gun_ZiwuShiufonNajiaRemark(10, 4, 9) = "沒有開穴"

        '-------------------------------------------
        day_gun_ZiwuShiufonNajia(1, 5, 4) = "陽陵泉" : day_gun_ZiwuShiufonNajiaRemark(1, 5, 4) = "膽經合穴屬土"
        day_gun_ZiwuShiufonNajia(1, 5, 9) = "俠谿" : day_gun_ZiwuShiufonNajiaRemark(1, 5, 9) = "膽經滎穴屬水"


        day_gun_ZiwuShiufonNajia(2, 6, 4) = "" : day_gun_ZiwuShiufonNajiaRemark(2, 6, 4) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(2, 6, 9) = "" : day_gun_ZiwuShiufonNajiaRemark(2, 6, 9) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(3, 7, 4) = "中渚" : day_gun_ZiwuShiufonNajiaRemark(3, 7, 4) = "三焦經俞穴屬木"
        ' A cell can hold three names, as here, so code that splits a cell on 、 must not assume at
        ' most two parts.
        day_gun_ZiwuShiufonNajia(3, 7, 9) = "後谿、京骨、陽池" : day_gun_ZiwuShiufonNajiaRemark(3, 7, 9) = "小腸經俞穴後谿屬木、膀胱經原穴京骨、三焦經原穴陽池"

        day_gun_ZiwuShiufonNajia(4, 8, 4) = "少衝" : day_gun_ZiwuShiufonNajiaRemark(4, 8, 4) = "心經井穴屬木"
        day_gun_ZiwuShiufonNajia(4, 8, 9) = "" : day_gun_ZiwuShiufonNajiaRemark(4, 8, 9) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(5, 9, 4) = "" : day_gun_ZiwuShiufonNajiaRemark(5, 9, 4) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(5, 9, 9) = "解谿" : day_gun_ZiwuShiufonNajiaRemark(5, 9, 9) = "胃經經穴屬火"

        day_gun_ZiwuShiufonNajia(6, 10, 4) = "大都" : day_gun_ZiwuShiufonNajiaRemark(6, 10, 4) = "脾經滎穴屬火"
        day_gun_ZiwuShiufonNajia(6, 10, 9) = "" : day_gun_ZiwuShiufonNajiaRemark(6, 10, 9) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(7, 11, 4) = "" : day_gun_ZiwuShiufonNajiaRemark(7, 11, 4) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(7, 11, 9) = "曲池" : day_gun_ZiwuShiufonNajiaRemark(7, 11, 9) = "大腸經合穴屬土"


        day_gun_ZiwuShiufonNajia(8, 12, 4) = "太淵、神門" : day_gun_ZiwuShiufonNajiaRemark(8, 12, 4) = "肺經俞穴太淵屬土、心經原穴神門"
        day_gun_ZiwuShiufonNajia(8, 12, 9) = "" : day_gun_ZiwuShiufonNajiaRemark(8, 12, 9) = "沒有開穴"
        '-----------------------------------------
        day_gun_ZiwuShiufonNajia(9, 1, 5) = "" : day_gun_ZiwuShiufonNajiaRemark(9, 1, 5) = "沒有開穴"
        ' Block k = 5 starts at branch 1 with stem (0 + 8) Mod 10 + 1 = 9, and its second slot is
        ' 10, the largest third index written anywhere, so that dimension of both arrays must
        ' reach 10.
        day_gun_ZiwuShiufonNajia(9, 1, 10) = "關衝" : day_gun_ZiwuShiufonNajiaRemark(9, 1, 10) = "三焦經井穴屬金"


        day_gun_ZiwuShiufonNajia(10, 2, 5) = "復溜" : day_gun_ZiwuShiufonNajiaRemark(10, 2, 5) = "腎經經穴屬金"
        day_gun_ZiwuShiufonNajia(10, 2, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(10, 2, 10) = "沒有開穴"

        ' (1, 3) has no point in either slot, yet both of its cells are still assigned "" with a
        ' remark, like every other pair in the cycle.
        day_gun_ZiwuShiufonNajia(1, 3, 5) = "" : day_gun_ZiwuShiufonNajiaRemark(1, 3, 5) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(1, 3, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(1, 3, 10) = "沒有開穴"

        day_gun_ZiwuShiufonNajia(2, 4, 5) = "曲泉" : day_gun_ZiwuShiufonNajiaRemark(2, 4, 5) = "肝經合穴屬水"
        day_gun_ZiwuShiufonNajia(2, 4, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(2, 4, 10) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(3, 5, 5) = "" : day_gun_ZiwuShiufonNajiaRemark(3, 5, 5) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(3, 5, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(3, 5, 10) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(4, 6, 5) = "大陵" : day_gun_ZiwuShiufonNajiaRemark(4, 6, 5) = "心包經俞穴屬土"
        day_gun_ZiwuShiufonNajia(4, 6, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(4, 6, 10) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(5, 7, 5) = "厲兌" : day_gun_ZiwuShiufonNajiaRemark(5, 7, 5) = "胃經井穴屬金"
        day_gun_ZiwuShiufonNajia(5, 7, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(5, 7, 10) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(6, 8, 5) = "" : day_gun_ZiwuShiufonNajiaRemark(6, 8, 5) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(6, 8, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(6, 8, 10) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(7, 9, 5) = "二間" : day_gun_ZiwuShiufonNajiaRemark(7, 9, 5) = "大腸經滎穴屬水"
        day_gun_ZiwuShiufonNajia(7, 9, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(7, 9, 10) = "沒有開穴"


        day_gun_ZiwuShiufonNajia(8, 10, 5) = "" : day_gun_ZiwuShiufonNajiaRemark(8, 10, 5) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(8, 10, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(8, 10, 10) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(9, 11, 5) = "束骨、衝陽" : day_gun_ZiwuShiufonNajiaRemark(9, 11, 5) = "膀胱經俞穴束骨屬木、胃經原穴衝陽"
        day_gun_ZiwuShiufonNajia(9, 11, 10) = "" : day_gun_ZiwuShiufonNajiaRemark(9, 11, 10) = "沒有開穴"
        day_gun_ZiwuShiufonNajia(10, 12, 5) = "" : day_gun_ZiwuShiufonNajiaRemark(10, 12, 5) = "沒有開穴"
        ' This is the last of the sixty pairs: for k = 5 and branch 12, (11 + 8) Mod 10 + 1 = 10.
        ' After it, each of the two tables holds 120 assigned cells, two for each pair.
        day_gun_ZiwuShiufonNajia(10, 12, 10) = "湧泉" : day_gun_ZiwuShiufonNajiaRemark(10, 12, 10) = "腎經井穴屬木"
        '---------------------------------------------------------------------------------------------
        time_gi_1_Ziwu(1) = "子時氣血流注膽經，適用五俞穴：【足竅陰、俠谿、足臨泣、丘墟、陽輔、陽陵泉】"
        ' time_gi_1_Ziwu is indexed by branch, 1 for 子 through 12 for 亥, and each string opens
        ' with that branch's 時. The meridian order, 膽 first and 三焦 last, matches the rows of
        ' FiveShuPoints and the items of ComboBox14. Each bracketed list holds that row's names
        ' with the repeated column left out.
        time_gi_1_Ziwu(2) = "丑時氣血流注肝經，適用五俞穴：【大敦、行間、太衝、中封、曲泉】"
        time_gi_1_Ziwu(3) = "寅時氣血流注肺經，適用五俞穴：【少商、魚際、太淵、經渠、尺澤】"
        time_gi_1_Ziwu(4) = "卯時氣血流注大腸經，適用五俞穴：【商陽、二間、三間、合谷、陽谿、曲池】"
        time_gi_1_Ziwu(5) = "辰時氣血流注胃經，適用五俞穴：【厲兌、內庭、陷谷、衝陽、解谿、足三里】"
        time_gi_1_Ziwu(6) = "巳時氣血流注脾經，適用五俞穴：【隱白、大都、太白、商丘、陰陵泉】"
        time_gi_1_Ziwu(7) = "午時氣血流注心經，適用五俞穴：【少衝、少府、神門、靈道、少海】"
        time_gi_1_Ziwu(8) = "未時氣血流注小腸經，適用五俞穴：【少澤、前谷、後谿、腕骨、陽谷、小海】"
        time_gi_1_Ziwu(9) = "申時氣血流注膀胱經，適用五俞穴：【至陰、通谷、束骨、京骨、崑崙、委中】"
        time_gi_1_Ziwu(10) = "酉時氣血流注腎經，適用五俞穴：【湧泉、然谷、太谿、復溜、陰谷】"
        time_gi_1_Ziwu(11) = "戌時氣血流注心包經，適用五俞穴：【中衝、勞宮、大陵、間使、曲澤】"
        time_gi_1_Ziwu(12) = "亥時氣血流注三焦經，適用五俞穴：【關衝、液門、中渚、陽池、支溝、天井】"

        ' time_gi_2_Ziwu uses the same branch index. Each entry pairs one tonifying point with one
        ' sedating point, and the brackets give the element of the point and of the meridian.
        time_gi_2_Ziwu(1) = "子時適應症【中渚(木)：補三焦經(相火)虛症】,【陽輔(火)：瀉膽經(木)實熱症】"
        ' In each entry the 補 half treats the meridian of the previous index and the 瀉 half treats
        ' the meridian of this index. Index 1 wraps to the meridian of index 12, so it tonifies
        ' 三焦經 and sedates 膽經. For example, index 2 tonifies 膽經 and sedates 肝經.
        time_gi_2_Ziwu(2) = "丑時適應症【俠谿(水)：補膽經(木)虛症】,【行間(火)：瀉肝經(木)實熱症】"
        time_gi_2_Ziwu(3) = "寅時適應症【曲泉(水)：補肝經(木)虛症】,【尺澤(水)：瀉肺經(金)實熱症】"
        time_gi_2_Ziwu(4) = "卯時適應症【太淵(土)：補肺經(金)虛症】,【二間(水)：瀉大腸經(金)實熱症】"
        time_gi_2_Ziwu(5) = "辰時適應症【曲池(土)：補大腸經(金)虛症】,【厲兌(金)：瀉胃經(土)實熱症】"
        time_gi_2_Ziwu(6) = "巳時適應症【解谿(火)：補胃經(土)虛症】,【商丘(金)：瀉脾經(土)實熱症】"
        time_gi_2_Ziwu(7) = "午時適應症【大都(火)：補脾經(土)虛症】,【神門(土)：瀉心經(火)實熱症】"
        time_gi_2_Ziwu(8) = "未時適應症【少衝(木)：補心經(火)虛症】,【小海(土)：瀉小腸經(火)實熱症】"
        time_gi_2_Ziwu(9) = "申時適應症【後谿(木)：補小腸經(火)虛症】,【束骨(木)：瀉膀胱經(水)實熱症】"
        time_gi_2_Ziwu(10) = "酉時適應症【至陰(金)：補膀胱經(水)虛症】,【湧泉(木)：瀉腎經(水)實熱症】"
        time_gi_2_Ziwu(11) = "戌時適應症【復溜(金)：補腎經(水)虛症】,【大陵(土)：瀉心包經(相火)實熱症】"
        time_gi_2_Ziwu(12) = "亥時適應症【中衝(木)：補心包經(相火)虛症】,【天井(土)：瀉三焦經(相火)實熱症】"

        '==================================================================
        '靈龜八法使用----------
        '=============================
        day_gun_LingguiBafa(1) = 10 '甲->10
        ' day_gun_LingguiBafa is indexed by stem and holds values from 7 to 10. The lines are
        ' grouped by value, not by index: stems 1 and 6 share 10, 2 and 7 share 9, 4 and 9 share
        ' 8, and the other four stems take 7, so each of the ten indices is set exactly once.
        day_gun_LingguiBafa(6) = 10 '己->10


        day_gun_LingguiBafa(2) = 9 '乙->9
        day_gun_LingguiBafa(7) = 9 '庚->9


        day_gun_LingguiBafa(4) = 8 '丁->8
        day_gun_LingguiBafa(9) = 8 '壬->8


        day_gun_LingguiBafa(3) = 7 '丙->7
        day_gun_LingguiBafa(5) = 7 '戊->7
        day_gun_LingguiBafa(8) = 7 '辛->7
        day_gun_LingguiBafa(10) = 7 '癸->7

        '=============================
        day_gi_LingguiBafa(2) = 10 '丑->10
        ' day_gi_LingguiBafa is indexed by branch and holds values from 7 to 10. Its four groups
        ' make 4 + 2 + 2 + 4 = 12 assignments, covering every branch exactly once.
        day_gi_LingguiBafa(5) = 10 '辰->10
        day_gi_LingguiBafa(8) = 10 '未->10
        day_gi_LingguiBafa(11) = 10 '戌->10

        '
        day_gi_LingguiBafa(9) = 9 '申->9
        day_gi_LingguiBafa(10) = 9 '酉->9

        '
        day_gi_LingguiBafa(3) = 8 '寅->8
        day_gi_LingguiBafa(4) = 8 '卯->8

        '
        day_gi_LingguiBafa(1) = 7 '子->7
        day_gi_LingguiBafa(6) = 7 '巳->7
        day_gi_LingguiBafa(7) = 7 '午->7
        day_gi_LingguiBafa(12) = 7 '亥->7
        '===============================================================================
        time_gun_LingguiBafa(1) = 9 '甲->9
        ' time_gun_LingguiBafa pairs stems five apart, so stems s and s + 5 always get the same
        ' value. The value falls by one per pair, from 9 at stem 1 to 5 at stem 5.
        time_gun_LingguiBafa(6) = 9 '己->9
        '
        time_gun_LingguiBafa(2) = 8 '乙->8
        time_gun_LingguiBafa(7) = 8 '庚->8

        time_gun_LingguiBafa(3) = 7 '丙->7
        time_gun_LingguiBafa(8) = 7 '辛->7


        time_gun_LingguiBafa(4) = 6 '丁->6
        time_gun_LingguiBafa(9) = 6 '壬->6

        time_gun_LingguiBafa(5) = 5 '戊->5
        time_gun_LingguiBafa(10) = 5 '癸->5

        ' time_gi_LingguiBafa pairs branches six apart, so branches b and b + 6 share a value,
        ' falling from 9 at branch 1 to 4 at branch 6. The two time tables therefore hold values
        ' from 4 to 9, while the two day tables hold 7 to 10.
        time_gi_LingguiBafa(1) = 9 '子->9
        time_gi_LingguiBafa(7) = 9 '午->9

        time_gi_LingguiBafa(2) = 8 '丑->8
        time_gi_LingguiBafa(8) = 8 '未->8

        time_gi_LingguiBafa(3) = 7 '寅->7
        time_gi_LingguiBafa(9) = 7 '申->7

        time_gi_LingguiBafa(4) = 6 '卯->6
        time_gi_LingguiBafa(10) = 6 '酉->6

        time_gi_LingguiBafa(5) = 5 '辰->5
        time_gi_LingguiBafa(11) = 5 '戌->5

        ' Branches 6 and 12 get 4, the only value below 5 in any of the four Linggui number
        ' tables.
        time_gi_LingguiBafa(6) = 4 '巳->4
        time_gi_LingguiBafa(12) = 4 '亥->4

        '----------------------------------------------------------------------
        '靈龜八法的穴位
        '==================================================
        jiogon_8point_LingguiBafa(6) = "公孫"
        ' jiogon_8point_LingguiBafa fills indices 1 to 9 with 2 and 5 both set to 照海, so its nine
        ' slots hold eight distinct names and a lookup at 2 or 5 gives the same point.
        jiogon_8point_LingguiBafa(1) = "申脈"

        jiogon_8point_LingguiBafa(8) = "內關"
        jiogon_8point_LingguiBafa(3) = "外關"

        jiogon_8point_LingguiBafa(4) = "足臨泣"
        jiogon_8point_LingguiBafa(9) = "列缺"

        jiogon_8point_LingguiBafa(2) = "照海"
        jiogon_8point_LingguiBafa(5) = "照海"

        jiogon_8point_LingguiBafa(7) = "後谿"
        '-------------------------------------------------------
        '八法八穴時辰歌
        bafagiouhey_LingguiBafa(6) = "內關"
        ' At every index this table holds the partner of the name that jiogon_8point_LingguiBafa
        ' holds there, under the fixed pairs 公孫 with 內關, 申脈 with 後谿, 外關 with 足臨泣 and 列缺 with 照海.
        ' For example, index 6 is 公孫 there and 內關 here, and indices 2 and 5 both get 列缺 as the
        ' partner of 照海.
        bafagiouhey_LingguiBafa(1) = "後谿"
        bafagiouhey_LingguiBafa(8) = "公孫"
        bafagiouhey_LingguiBafa(3) = "足臨泣"
        bafagiouhey_LingguiBafa(4) = "外關"
        bafagiouhey_LingguiBafa(9) = "照海"

        bafagiouhey_LingguiBafa(2) = "列缺"
        bafagiouhey_LingguiBafa(5) = "列缺"

        bafagiouhey_LingguiBafa(7) = "申脈"
        '================================================================================================
        '飛騰八法
        '================================================================================================
        jiogon_8point_FeiTonBafa(1) = "公孫"
        ' jiogon_8point_FeiTonBafa runs from 1 to 10, and indices 9 and 10 repeat 1 and 2, so
        ' indices i and i + 8 give the same point.
        jiogon_8point_FeiTonBafa(9) = "公孫"

        jiogon_8point_FeiTonBafa(2) = "申脈"
        jiogon_8point_FeiTonBafa(10) = "申脈"

        jiogon_8point_FeiTonBafa(3) = "內關"
        jiogon_8point_FeiTonBafa(4) = "照海"
        jiogon_8point_FeiTonBafa(5) = "足臨泣"
        jiogon_8point_FeiTonBafa(6) = "列缺"
        jiogon_8point_FeiTonBafa(7) = "外關"
        jiogon_8point_FeiTonBafa(8) = "後谿"

        '-------------------------------------------------------
        '八法八穴時辰歌
        bafagiouhey_FeiTonBafa(1) = "內關"
        ' The same partner pairing as the Linggui tables holds here index by index, e.g. 公孫 at
        ' index 1 of jiogon_8point_FeiTonBafa and 內關 at index 1 here. The lines are not in index
        ' order, but each of the ten indices is set exactly once, and 9 and 10 again repeat 1 and
        ' 2.
        bafagiouhey_FeiTonBafa(2) = "後谿"
        bafagiouhey_FeiTonBafa(3) = "公孫"
        bafagiouhey_FeiTonBafa(7) = "足臨泣"
        bafagiouhey_FeiTonBafa(5) = "外關"
        bafagiouhey_FeiTonBafa(6) = "照海"
        bafagiouhey_FeiTonBafa(4) = "列缺"
        bafagiouhey_FeiTonBafa(8) = "申脈"
        bafagiouhey_FeiTonBafa(9) = "內關"
        bafagiouhey_FeiTonBafa(10) = "後谿"

        '五腧穴正經
        FiveShuPoints(1, 1) = "足竅陰"
        ' FiveShuPoints(row, column) has one row per meridian, in the order of time_gi_1_Ziwu.
        ' Going by the Najia remarks, columns 1, 2, 3, 5 and 6 hold the points those remarks call
        ' 井, 滎, 俞, 經 and 合; for example, 足竅陰 is 膽經井穴 at (1, 11, 1). Column 4 of a yang row holds
        ' the 原穴, as 丘墟 does in row 1.
        FiveShuPoints(1, 2) = "俠谿"
        FiveShuPoints(1, 3) = "足臨泣"
        FiveShuPoints(1, 4) = "丘墟"
        FiveShuPoints(1, 5) = "陽輔"
        FiveShuPoints(1, 6) = "陽陵泉"
        '==================================================================================================================
        FiveShuPoints(2, 1) = "大敦"
        FiveShuPoints(2, 2) = "行間"
        FiveShuPoints(2, 3) = "太衝"
        ' For the yin meridians (rows 2, 3, 6, 7, 10 and 11), column 4 repeats column 3, so every
        ' row has all six columns filled.
        FiveShuPoints(2, 4) = "太衝"
        FiveShuPoints(2, 5) = "中封"
        FiveShuPoints(2, 6) = "曲泉"
        '==================================================================================================================
        FiveShuPoints(3, 1) = "少商"
        FiveShuPoints(3, 2) = "魚際"
        FiveShuPoints(3, 3) = "太淵"
        FiveShuPoints(3, 4) = "太淵"
        FiveShuPoints(3, 5) = "經渠"
        FiveShuPoints(3, 6) = "尺澤"
        '==================================================================================================================
        FiveShuPoints(4, 1) = "商陽"
        FiveShuPoints(4, 2) = "二間"
        FiveShuPoints(4, 3) = "三間"
        ' In this yang row, column 4 is a separate point, 合谷, which the remark at (1, 9, 7) calls
        ' 大腸經原穴.
        FiveShuPoints(4, 4) = "合谷"
        FiveShuPoints(4, 5) = "陽谿"
        FiveShuPoints(4, 6) = "曲池"
        '==================================================================================================================
        FiveShuPoints(5, 1) = "厲兌"
        FiveShuPoints(5, 2) = "內庭"
        FiveShuPoints(5, 3) = "陷谷"
        FiveShuPoints(5, 4) = "衝陽"
        FiveShuPoints(5, 5) = "解谿"
        FiveShuPoints(5, 6) = "足三里"
        '==================================================================================================================
        FiveShuPoints(6, 1) = "隱白"
        FiveShuPoints(6, 2) = "大都"
        FiveShuPoints(6, 3) = "太白"
        FiveShuPoints(6, 4) = "太白"
        FiveShuPoints(6, 5) = "商丘"
        FiveShuPoints(6, 6) = "陰陵泉"
        '==================================================================================================================
        FiveShuPoints(7, 1) = "少衝"
        FiveShuPoints(7, 2) = "少府"
        FiveShuPoints(7, 3) = "神門"
        FiveShuPoints(7, 4) = "神門"
        FiveShuPoints(7, 5) = "靈道"
        FiveShuPoints(7, 6) = "少海"
        '==================================================================================================================
        FiveShuPoints(8, 1) = "少澤"
        FiveShuPoints(8, 2) = "前谷"
        FiveShuPoints(8, 3) = "後谿"
        FiveShuPoints(8, 4) = "腕骨"
        FiveShuPoints(8, 5) = "陽谷"
        FiveShuPoints(8, 6) = "小海"
        '==================================================================================================================
        FiveShuPoints(9, 1) = "至陰"
        FiveShuPoints(9, 2) = "通谷"
        FiveShuPoints(9, 3) = "束骨"
        FiveShuPoints(9, 4) = "京骨"
        FiveShuPoints(9, 5) = "崑崙"
        FiveShuPoints(9, 6) = "委中"
        '==================================================================================================================
        FiveShuPoints(10, 1) = "湧泉"
        FiveShuPoints(10, 2) = "然谷"
        FiveShuPoints(10, 3) = "太谿"
        FiveShuPoints(10, 4) = "太谿"
        FiveShuPoints(10, 5) = "復溜"
        FiveShuPoints(10, 6) = "陰谷"
        '==================================================================================================================
        FiveShuPoints(11, 1) = "中衝"
        FiveShuPoints(11, 2) = "勞宮"
        FiveShuPoints(11, 3) = "大陵"
        FiveShuPoints(11, 4) = "大陵"
        FiveShuPoints(11, 5) = "間使"
        FiveShuPoints(11, 6) = "曲澤"
        '==================================================================================================================
        FiveShuPoints(12, 1) = "關衝"
        FiveShuPoints(12, 2) = "液門"
        FiveShuPoints(12, 3) = "中渚"
        ' Column 4 of row 12 is 陽池, which the remark at (3, 7, 9) calls 三焦經原穴.
        FiveShuPoints(12, 4) = "陽池"
        FiveShuPoints(12, 5) = "支溝"
        FiveShuPoints(12, 6) = "天井"
        '==================================================================================================================

        Time_Combobox()
        '-------------------------
        ComboBox14.Items.Add("膽經")
        ' Time_Combobox has already run before any of these items is added. The twelve items
        ' follow the row order of FiveShuPoints and time_gi_1_Ziwu, so the item at list index i
        ' names the meridian of row i + 1, and reordering them would break that offset.
        ComboBox14.Items.Add("肝經")
        ComboBox14.Items.Add("肺經")
        ComboBox14.Items.Add("大腸經")
        ComboBox14.Items.Add("胃經")
        ComboBox14.Items.Add("脾經")
        ComboBox14.Items.Add("心經")
        ComboBox14.Items.Add("小腸經")
        ComboBox14.Items.Add("膀胱經")
        ComboBox14.Items.Add("腎經")
        ComboBox14.Items.Add("心包經")
        ComboBox14.Items.Add("三焦經")
        ' This is set only after the items exist; on an empty list, index 0 would throw
        ' ArgumentOutOfRangeException. Assigning it raises SelectedIndexChanged, which now runs
        ' with every table already filled.
        ComboBox14.SelectedIndex = 0

        ' fourbar runs only after ComboBox14 holds all twelve items and has index 0 selected, so
        ' it never sees an empty box or a missing selection.
        Call fourbar()

        ' Activate brings the form to the front and gives it focus once loading is done.
        Activate()

    End Sub

End Class
