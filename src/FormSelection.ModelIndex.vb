' Turns the model the user picks in cmbModel into a numeric index in the shared field indice, and
' for one brand also sets the energy-saving label and EnergySavingVar. BRAND chooses the method.
' LANROTEC and BOGE read the number out of the item text and then remap it. GARDNER_DENVER and
' COMPAIR only match the full item text against fixed lists. The AIR, HERTZ50, HERTZ60, R134 and
' R407 flags and the optSPL, optSPH and optPST buttons are read, not set, here, so they need their
' final values before a model is chosen. Changing them afterwards does not recompute indice
' through this code.
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change and returns nothing. Its whole result is what it leaves in
    ''' indice, EnergySavingVar and the visibility of lblEnergySaving.
    ''' </summary>
    Private Sub cmbModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModel.SelectedIndexChanged
        ' Both energy-saving outputs are cleared first, so a previous pick does not stay flagged.
        ' Only the LANROTEC branch can turn them back on. For a BRAND outside the four cases, this
        ' reset is the only effect.
        lblEnergySaving.Visible = False
        EnergySavingVar = False
        Select Case BRAND
            Case "LANROTEC"
                ' Drops the first four characters and then removes every "T" anywhere in what
                ' remains. SelectedItem.Length is resolved late-bound on the item object. For
                ' example, an item text ten characters long gives Substring(4, 6), which keeps
                ' characters five to ten.
                Dim modell As String = cmbModel.SelectedItem.ToString().Substring(4, cmbModel.SelectedItem.Length - 4).Replace("T", "")
                ' Only the hyphenated suffix is removed by the Replace. The flag and label are set
                ' together, so the label always matches EnergySavingVar.
                If Strings.Right(modell, 2) = "ES" Then
                    modell = modell.Replace("-ES", "")
                    lblEnergySaving.Visible = True
                    EnergySavingVar = True
                End If
                ' indice receives the parsed text, and the comparisons below treat it as a number.
                indice = modell
                ' Remaps the parsed number when optSPL is checked, for example 26 becomes 24. No
                ' target value is also a later key in the list, so each value changes at most once
                ' and the order of the tests does not matter.
                If optSPL.Checked = True Then
                    If indice = 7 Then indice = 6
                    If indice = 14 Then indice = 12
                    If indice = 26 Then indice = 24
                    If indice = 32 Then indice = 30
                    If indice = 52 Then indice = 50
                    If indice = 62 Then indice = 60
                    If indice = 80 Then indice = 80
                    If indice = 100 Then indice = 100
                End If
                ' The 60 Hz remap applies only with optPST. When AIR is 1, the full table from 70
                ' upward is used, for example 340 becomes 300. Otherwise only the part from 250
                ' upward is used, so 90 stays 90 unless AIR is 1.
                If HERTZ60 = 1 And optPST.Checked = True Then
                    If AIR = 1 Then
                        If indice = 70 Then indice = 75
                        If indice = 90 Then indice = 95
                        ' This entry takes the current value of NumeroModelli rather than a
                        ' literal number.
                        If indice = 130 Then indice = NumeroModelli
                        If indice = 150 Then indice = 140
                        If indice = 175 Then indice = 180
                        If indice = 250 Then indice = 220
                        If indice = 280 Then indice = 260
                        If indice = 340 Then indice = 300
                        If indice = 390 Then indice = 350
                        If indice = 490 Then indice = 460
                        If indice = 560 Then indice = 520
                        If indice = 700 Then indice = 630
                        If indice = 840 Then indice = 750
                        If indice = 1020 Then indice = 900
                        If indice = 1320 Then indice = 1200
                        If indice = 1650 Then indice = 1500
                        If indice = 1980 Then indice = 1800
                    Else
                        ' Values below 250 pass through unchanged here because this list has no
                        ' entries for them.
                        If indice = 250 Then indice = 220
                        If indice = 280 Then indice = 260
                        If indice = 340 Then indice = 300
                        If indice = 390 Then indice = 350
                        If indice = 490 Then indice = 460
                        If indice = 560 Then indice = 520
                        If indice = 700 Then indice = 630
                        If indice = 840 Then indice = 750
                        If indice = 1020 Then indice = 900
                        If indice = 1320 Then indice = 1200
                        If indice = 1650 Then indice = 1500
                        If indice = 1980 Then indice = 1800
                    End If
                End If
            Case "BOGE"
                ' Drops the first two characters and every "W". For example, "DS260W" gives "260".
                ' This parsed value is the default, and the blocks below may overwrite it.
                indice = cmbModel.SelectedItem.ToString().Substring(2, cmbModel.SelectedItem.Length - 2).Replace("W", "")
                If AIR = 1 And R134 = 1 And optSPL.Checked = True Then
                    ' Parsing "DS022" gives "022", which reads as 22. This exact-text match
                    ' replaces it with 24, but only when AIR and R134 are both 1 and optSPL is
                    ' checked.
                    If cmbModel.SelectedItem.ToString = "DS022" Then indice = 24
                End If
                If AIR = 1 And R134 = 1 And optSPH.Checked = True Then
                    ' Parsing "DH22" gives 22, and this replaces it with 18 under the optSPH case.
                    If cmbModel.SelectedItem.ToString = "DH22" Then indice = 18
                End If
                If AIR = 0 And HERTZ50 = 1 And R407 = 1 And optPST.Checked = True Then
                    ' Each line sets indice by exact text match to the same number the parse above
                    ' already produced. The value therefore does not depend on the Substring and
                    ' Replace steps for these items.
                    If cmbModel.SelectedItem.ToString = "DS220W" Then indice = 220
                    If cmbModel.SelectedItem.ToString = "DS260W" Then indice = 260
                    If cmbModel.SelectedItem.ToString = "DS300W" Then indice = 300
                    If cmbModel.SelectedItem.ToString = "DS350W" Then indice = 350
                    If cmbModel.SelectedItem.ToString = "DS460W" Then indice = 460
                    If cmbModel.SelectedItem.ToString = "DS520W" Then indice = 520
                    If cmbModel.SelectedItem.ToString = "DS630W" Then indice = 630
                    If cmbModel.SelectedItem.ToString = "DS750W" Then indice = 750
                    If cmbModel.SelectedItem.ToString = "DS900W" Then indice = 900
                    If cmbModel.SelectedItem.ToString = "DS1200W" Then indice = 1200
                    If cmbModel.SelectedItem.ToString = "DS1500W" Then indice = 1500
                    If cmbModel.SelectedItem.ToString = "DS1800W" Then indice = 1800
                End If
                ' This is the same 60 Hz table as the LANROTEC branch, but it applies only with R407
                ' set. It works on the parsed number, while the water-cooled block below matches
                ' the full item text. Both give, e.g., 340 → 300.
                If AIR = 1 And HERTZ60 = 1 And R407 = 1 And optPST.Checked = True Then
                    If indice = 70 Then indice = 75
                    If indice = 90 Then indice = 95
                    ' Same NumeroModelli substitution as in the LANROTEC table.
                    If indice = 130 Then indice = NumeroModelli
                    If indice = 150 Then indice = 140
                    If indice = 175 Then indice = 180
                    If indice = 250 Then indice = 220
                    If indice = 280 Then indice = 260
                    If indice = 340 Then indice = 300
                    If indice = 390 Then indice = 350
                    If indice = 490 Then indice = 460
                    If indice = 560 Then indice = 520
                    If indice = 700 Then indice = 630
                    If indice = 840 Then indice = 750
                    If indice = 1020 Then indice = 900
                    If indice = 1320 Then indice = 1200
                    If indice = 1650 Then indice = 1500
                    If indice = 1980 Then indice = 1800
                End If
                ' Parsing first gives, for example, 250 for "DS250W", and the exact match then
                ' replaces it with 220. AIR is 0 here and 1 in the block above, so at most one of
                ' the two 60 Hz remaps runs.
                If AIR = 0 And HERTZ60 = 1 And R407 = 1 And optPST.Checked = True Then
                    If cmbModel.SelectedItem.ToString = "DS250W" Then indice = 220
                    If cmbModel.SelectedItem.ToString = "DS280W" Then indice = 260
                    If cmbModel.SelectedItem.ToString = "DS340W" Then indice = 300
                    If cmbModel.SelectedItem.ToString = "DS390W" Then indice = 350
                    If cmbModel.SelectedItem.ToString = "DS490W" Then indice = 460
                    If cmbModel.SelectedItem.ToString = "DS560W" Then indice = 520
                    If cmbModel.SelectedItem.ToString = "DS700W" Then indice = 630
                    If cmbModel.SelectedItem.ToString = "DS840W" Then indice = 750
                    If cmbModel.SelectedItem.ToString = "DS1020W" Then indice = 900
                    If cmbModel.SelectedItem.ToString = "DS1320W" Then indice = 1200
                    If cmbModel.SelectedItem.ToString = "DS1650W" Then indice = 1500
                    If cmbModel.SelectedItem.ToString = "DS1980W" Then indice = 1800
                End If
            ' No parsing is done for this brand. indice changes only when the item text equals one
            ' of the listed strings under a matching combination of flags. Any other item leaves
            ' indice at whatever value it held before this event, and optSPH is never tested here.
            Case "GARDNER_DENVER"
                If AIR = 1 And HERTZ50 = 1 And R134 = 1 And optSPL.Checked = True Then
                    If cmbModel.SelectedItem.ToString = "GDD4HS" Then indice = 4
                    If cmbModel.SelectedItem.ToString = "GDD6HS" Then indice = 6
                    If cmbModel.SelectedItem.ToString = "GDD9HS" Then indice = 9
                    If cmbModel.SelectedItem.ToString = "GDD12HS" Then indice = 12
                    If cmbModel.SelectedItem.ToString = "GDD18HS" Then indice = 18
                    If cmbModel.SelectedItem.ToString = "GDD24HS" Then indice = 24
                    If cmbModel.SelectedItem.ToString = "GDD30HS" Then indice = 30
                    ' The number in the text does not always equal the result: 39, 49 and 59 map
                    ' to 40, 50 and 60.
                    If cmbModel.SelectedItem.ToString = "GDD39HS" Then indice = 40
                    If cmbModel.SelectedItem.ToString = "GDD49HS" Then indice = 50
                    If cmbModel.SelectedItem.ToString = "GDD59HS" Then indice = 60
                End If
                If AIR = 1 And HERTZ50 = 1 And R407 = 1 And optPST.Checked = True Then
                    If cmbModel.SelectedItem.ToString = "GDD76HS" Then indice = 75
                    If cmbModel.SelectedItem.ToString = "GDD95HS" Then indice = 95
                    ' This item takes NumeroModelli instead of a literal value.
                    If cmbModel.SelectedItem.ToString = "GDD120HS" Then indice = NumeroModelli
                    If cmbModel.SelectedItem.ToString = "GDD140HS" Then indice = 140
                    If cmbModel.SelectedItem.ToString = "GDD180HS" Then indice = 180
                    If cmbModel.SelectedItem.ToString = "GDD220HS" Then indice = 220
                    If cmbModel.SelectedItem.ToString = "GDD260HS" Then indice = 260
                    If cmbModel.SelectedItem.ToString = "GDD300HS" Then indice = 300
                    If cmbModel.SelectedItem.ToString = "GDD350HS" Then indice = 350
                    If cmbModel.SelectedItem.ToString = "GDD460HS" Then indice = 460
                    If cmbModel.SelectedItem.ToString = "GDD520HS" Then indice = 520
                    If cmbModel.SelectedItem.ToString = "GDD630HS" Then indice = 630
                    If cmbModel.SelectedItem.ToString = "GDD750HS" Then indice = 750
                    If cmbModel.SelectedItem.ToString = "GDD900HS" Then indice = 900
                    ' "GDD1210HS" maps to 1200, so the text number and the index differ here too.
                    If cmbModel.SelectedItem.ToString = "GDD1210HS" Then indice = 1200
                    If cmbModel.SelectedItem.ToString = "GDD1500HS" Then indice = 1500
                    If cmbModel.SelectedItem.ToString = "GDD1800HS" Then indice = 1800
                End If
                ' Water-side items carry the "HSW" suffix, and each maps to the number in its own
                ' text.
                If AIR = 0 And HERTZ50 = 1 And R407 = 1 And optPST.Checked = True Then
                    If cmbModel.SelectedItem.ToString = "GDD220HSW" Then indice = 220
                    If cmbModel.SelectedItem.ToString = "GDD260HSW" Then indice = 260
                    If cmbModel.SelectedItem.ToString = "GDD300HSW" Then indice = 300
                    If cmbModel.SelectedItem.ToString = "GDD350HSW" Then indice = 350
                    If cmbModel.SelectedItem.ToString = "GDD460HSW" Then indice = 460
                    If cmbModel.SelectedItem.ToString = "GDD520HSW" Then indice = 520
                    If cmbModel.SelectedItem.ToString = "GDD630HSW" Then indice = 630
                    If cmbModel.SelectedItem.ToString = "GDD750HSW" Then indice = 750
                    If cmbModel.SelectedItem.ToString = "GDD900HSW" Then indice = 900
                    If cmbModel.SelectedItem.ToString = "GDD1200HSW" Then indice = 1200
                    If cmbModel.SelectedItem.ToString = "GDD1500HSW" Then indice = 1500
                    If cmbModel.SelectedItem.ToString = "GDD1800HSW" Then indice = 1800
                End If
                ' The 60 Hz names map onto the same index values as the 50 Hz list. For example,
                ' "GDD75HS" gives 24, not 75, so the number in the text cannot be used as the
                ' index.
                If AIR = 1 And HERTZ60 = 1 And R134 = 1 And optSPL.Checked = True Then
                    If cmbModel.SelectedItem.ToString = "GDD10HS" Then indice = 4
                    If cmbModel.SelectedItem.ToString = "GDD15HS" Then indice = 6
                    If cmbModel.SelectedItem.ToString = "GDD25HS" Then indice = 9
                    If cmbModel.SelectedItem.ToString = "GDD35HS" Then indice = 12
                    If cmbModel.SelectedItem.ToString = "GDD50HS" Then indice = 18
                    If cmbModel.SelectedItem.ToString = "GDD75HS" Then indice = 24
                    If cmbModel.SelectedItem.ToString = "GDD100HS" Then indice = 30
                    If cmbModel.SelectedItem.ToString = "GDD125HS" Then indice = 40
                    If cmbModel.SelectedItem.ToString = "GDD150HS" Then indice = 50
                    If cmbModel.SelectedItem.ToString = "GDD175HS" Then indice = 60
                End If
                ' Every text number in this list is larger than its result. For example,
                ' "GDD200HS" gives 75, and "GDD325HS" takes NumeroModelli.
                If AIR = 1 And HERTZ60 = 1 And R407 = 1 And optPST.Checked = True Then
                    If cmbModel.SelectedItem.ToString = "GDD200HS" Then indice = 75
                    If cmbModel.SelectedItem.ToString = "GDD250HS" Then indice = 95
                    If cmbModel.SelectedItem.ToString = "GDD325HS" Then indice = NumeroModelli
                    If cmbModel.SelectedItem.ToString = "GDD400HS" Then indice = 140
                    If cmbModel.SelectedItem.ToString = "GDD500HS" Then indice = 180
                    If cmbModel.SelectedItem.ToString = "GDD700HS" Then indice = 220
                    If cmbModel.SelectedItem.ToString = "GDD800HS" Then indice = 260
                    If cmbModel.SelectedItem.ToString = "GDD1000HS" Then indice = 300
                    If cmbModel.SelectedItem.ToString = "GDD1200HS" Then indice = 350
                    If cmbModel.SelectedItem.ToString = "GDD1400HS" Then indice = 460
                    If cmbModel.SelectedItem.ToString = "GDD1600HS" Then indice = 520
                    If cmbModel.SelectedItem.ToString = "GDD2000HS" Then indice = 630
                    If cmbModel.SelectedItem.ToString = "GDD2400HS" Then indice = 750
                    If cmbModel.SelectedItem.ToString = "GDD3000HS" Then indice = 900
                    If cmbModel.SelectedItem.ToString = "GDD3800HS" Then indice = 1200
                    If cmbModel.SelectedItem.ToString = "GDD5000HS" Then indice = 1500
                    If cmbModel.SelectedItem.ToString = "GDD6000HS" Then indice = 1800
                End If
                ' "GDD700HSW" gives 220, the same index as the air-side "GDD700HS". The two lists
                ' differ only in the suffix and the AIR gate.
                If AIR = 0 And HERTZ60 = 1 And R407 = 1 And optPST.Checked = True Then
                    If cmbModel.SelectedItem.ToString = "GDD700HSW" Then indice = 220
                    If cmbModel.SelectedItem.ToString = "GDD800HSW" Then indice = 260
                    If cmbModel.SelectedItem.ToString = "GDD1000HSW" Then indice = 300
                    If cmbModel.SelectedItem.ToString = "GDD1200HSW" Then indice = 350
                    If cmbModel.SelectedItem.ToString = "GDD1400HSW" Then indice = 460
                    If cmbModel.SelectedItem.ToString = "GDD1600HSW" Then indice = 520
                    If cmbModel.SelectedItem.ToString = "GDD2000HSW" Then indice = 630
                    If cmbModel.SelectedItem.ToString = "GDD2400HSW" Then indice = 750
                    If cmbModel.SelectedItem.ToString = "GDD3000HSW" Then indice = 900
                    If cmbModel.SelectedItem.ToString = "GDD3800HSW" Then indice = 1200
                    If cmbModel.SelectedItem.ToString = "GDD5000HSW" Then indice = 1500
                    If cmbModel.SelectedItem.ToString = "GDD6000HSW" Then indice = 1800
                End If
            ' The lists are the GARDNER_DENVER ones with an "F" prefix, but the gates differ. Only
            ' the option button, HERTZ50 and, for optPST, AIR are tested. R134 and R407 are not
            ' checked, so the R-flags do not affect which list is used. As with GARDNER_DENVER, an
            ' unmatched item leaves indice unchanged.
            Case "COMPAIR"
                If optSPL.Checked = True Then
                    ' The Else side runs whenever HERTZ50 is not 1, without testing HERTZ60. For
                    ' example, "F75HS" gives 24 in that case.
                    If HERTZ50 = 1 Then
                        If cmbModel.SelectedItem.ToString() = "F4HS" Then indice = 4
                        If cmbModel.SelectedItem.ToString() = "F6HS" Then indice = 6
                        If cmbModel.SelectedItem.ToString() = "F9HS" Then indice = 9
                        If cmbModel.SelectedItem.ToString() = "F12HS" Then indice = 12
                        If cmbModel.SelectedItem.ToString() = "F18HS" Then indice = 18
                        If cmbModel.SelectedItem.ToString() = "F24HS" Then indice = 24
                        If cmbModel.SelectedItem.ToString() = "F30HS" Then indice = 30
                        ' As with GARDNER_DENVER, "F39HS", "F49HS" and "F59HS" give 40, 50 and 60.
                        If cmbModel.SelectedItem.ToString() = "F39HS" Then indice = 40
                        If cmbModel.SelectedItem.ToString() = "F49HS" Then indice = 50
                        If cmbModel.SelectedItem.ToString() = "F59HS" Then indice = 60
                    Else
                        '  60Hz
                        If cmbModel.SelectedItem.ToString() = "F10HS" Then indice = 4
                        If cmbModel.SelectedItem.ToString() = "F15HS" Then indice = 6
                        If cmbModel.SelectedItem.ToString() = "F25HS" Then indice = 9
                        If cmbModel.SelectedItem.ToString() = "F35HS" Then indice = 12
                        If cmbModel.SelectedItem.ToString() = "F50HS" Then indice = 18
                        If cmbModel.SelectedItem.ToString() = "F75HS" Then indice = 24
                        If cmbModel.SelectedItem.ToString() = "F100HS" Then indice = 30
                        If cmbModel.SelectedItem.ToString() = "F125HS" Then indice = 40
                        If cmbModel.SelectedItem.ToString() = "F150HS" Then indice = 50
                        If cmbModel.SelectedItem.ToString() = "F175HS" Then indice = 60
                    End If
                End If
                ' optPST is tested separately after optSPL. If neither button is checked, for
                ' instance with optSPH, this brand assigns nothing.
                If optPST.Checked = True Then
                    If HERTZ50 = 1 Then
                        If AIR = 1 Then
                            If cmbModel.SelectedItem.ToString() = "F76HS" Then indice = 75
                            If cmbModel.SelectedItem.ToString() = "F95HS" Then indice = 95
                            ' "F120HS" takes NumeroModelli rather than a literal number.
                            If cmbModel.SelectedItem.ToString() = "F120HS" Then indice = NumeroModelli
                            If cmbModel.SelectedItem.ToString() = "F140HS" Then indice = 140
                            If cmbModel.SelectedItem.ToString() = "F180HS" Then indice = 180
                            If cmbModel.SelectedItem.ToString() = "F220HS" Then indice = 220
                            If cmbModel.SelectedItem.ToString() = "F260HS" Then indice = 260
                            If cmbModel.SelectedItem.ToString() = "F300HS" Then indice = 300
                            If cmbModel.SelectedItem.ToString() = "F350HS" Then indice = 350
                            If cmbModel.SelectedItem.ToString() = "F460HS" Then indice = 460
                            If cmbModel.SelectedItem.ToString() = "F520HS" Then indice = 520
                            If cmbModel.SelectedItem.ToString() = "F630HS" Then indice = 630
                            If cmbModel.SelectedItem.ToString() = "F750HS" Then indice = 750
                            If cmbModel.SelectedItem.ToString() = "F900HS" Then indice = 900
                            ' "F1210HS" maps to 1200.
                            If cmbModel.SelectedItem.ToString() = "F1210HS" Then indice = 1200
                            If cmbModel.SelectedItem.ToString() = "F1500HS" Then indice = 1500
                            If cmbModel.SelectedItem.ToString() = "F1800HS" Then indice = 1800
                        Else
                            ' Any AIR value other than 1 selects this "HSW" list.
                            If cmbModel.SelectedItem.ToString() = "F220HSW" Then indice = 220
                            If cmbModel.SelectedItem.ToString() = "F260HSW" Then indice = 260
                            If cmbModel.SelectedItem.ToString() = "F300HSW" Then indice = 300
                            If cmbModel.SelectedItem.ToString() = "F350HSW" Then indice = 350
                            If cmbModel.SelectedItem.ToString() = "F460HSW" Then indice = 460
                            If cmbModel.SelectedItem.ToString() = "F520HSW" Then indice = 520
                            If cmbModel.SelectedItem.ToString() = "F630HSW" Then indice = 630
                            If cmbModel.SelectedItem.ToString() = "F750HSW" Then indice = 750
                            If cmbModel.SelectedItem.ToString() = "F900HSW" Then indice = 900
                            ' Unlike the GARDNER_DENVER list, the water-side item here is
                            ' "F1210HSW", which still maps to 1200.
                            If cmbModel.SelectedItem.ToString() = "F1210HSW" Then indice = 1200
                            If cmbModel.SelectedItem.ToString() = "F1500HSW" Then indice = 1500
                            If cmbModel.SelectedItem.ToString() = "F1800HSW" Then indice = 1800
                        End If
                    Else
                        '  60Hz
                        If AIR = 1 Then
                            ' The 60 Hz air-side names are larger numbers that map down onto the
                            ' shared indices. For example, "F200HS" gives 75 and "F325HS" takes
                            ' NumeroModelli.
                            If cmbModel.SelectedItem.ToString() = "F200HS" Then indice = 75
                            If cmbModel.SelectedItem.ToString() = "F250HS" Then indice = 95
                            If cmbModel.SelectedItem.ToString() = "F325HS" Then indice = NumeroModelli
                            If cmbModel.SelectedItem.ToString() = "F400HS" Then indice = 140
                            If cmbModel.SelectedItem.ToString() = "F500HS" Then indice = 180
                            If cmbModel.SelectedItem.ToString() = "F700HS" Then indice = 220
                            If cmbModel.SelectedItem.ToString() = "F800HS" Then indice = 260
                            If cmbModel.SelectedItem.ToString() = "F1000HS" Then indice = 300
                            If cmbModel.SelectedItem.ToString() = "F1200HS" Then indice = 350
                            If cmbModel.SelectedItem.ToString() = "F1400HS" Then indice = 460
                            If cmbModel.SelectedItem.ToString() = "F1600HS" Then indice = 520
                            If cmbModel.SelectedItem.ToString() = "F2000HS" Then indice = 630
                            If cmbModel.SelectedItem.ToString() = "F2400HS" Then indice = 750
                            If cmbModel.SelectedItem.ToString() = "F3000HS" Then indice = 900
                            If cmbModel.SelectedItem.ToString() = "F3800HS" Then indice = 1200
                            If cmbModel.SelectedItem.ToString() = "F5000HS" Then indice = 1500
                            If cmbModel.SelectedItem.ToString() = "F6000HS" Then indice = 1800
                        Else
                            ' The water-side 60 Hz list starts at 220, as the other water lists
                            ' do. For example, "F1000HSW" gives 300.
                            If cmbModel.SelectedItem.ToString() = "F700HSW" Then indice = 220
                            If cmbModel.SelectedItem.ToString() = "F800HSW" Then indice = 260
                            If cmbModel.SelectedItem.ToString() = "F1000HSW" Then indice = 300
                            If cmbModel.SelectedItem.ToString() = "F1200HSW" Then indice = 350
                            If cmbModel.SelectedItem.ToString() = "F1400HSW" Then indice = 460
                            If cmbModel.SelectedItem.ToString() = "F1600HSW" Then indice = 520
                            If cmbModel.SelectedItem.ToString() = "F2000HSW" Then indice = 630
                            If cmbModel.SelectedItem.ToString() = "F2400HSW" Then indice = 750
                            If cmbModel.SelectedItem.ToString() = "F3000HSW" Then indice = 900
                            If cmbModel.SelectedItem.ToString() = "F3800HSW" Then indice = 1200
                            If cmbModel.SelectedItem.ToString() = "F5000HSW" Then indice = 1500
                            If cmbModel.SelectedItem.ToString() = "F6000HSW" Then indice = 1800
                        End If
                    End If
                End If
        End Select
    End Sub
End Class
