Imports System.Data.SqlClient
Imports System.Environment
Imports System.Net.Mail
Imports wsHF.TengjastHlutaf
Imports System.IO
Imports ASNA.VisualRPG.Runtime.HelperFunctions
Imports ASNA.VisualRPG.Runtime.FixedString
Imports ASNA.VisualRPG.Runtime.MemUnit

Namespace Hlutafelagasyn
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the number typed in txtKennitala through the web service and fills the tab for the
    ''' checked view. On success it fills the form's text boxes and loads a grid through MemFile or
    ''' MemFile2. On failure it shows the service's message instead. The Excel export later reads
    ''' these same controls and grids, so it can only run after a successful lookup here.
    ''' </summary>
    Private Sub BtnHlutaf_Click(sender As System.Object, e As System.EventArgs) Handles BtnHlutaf.Click
        If radioHF.Checked Then
            ' The typed number is fitted to 10 characters before it is sent, and the same value is
            ' used for both views.
            WKennitala = AdjustRightLength(txtKennitala.Text, 10)
            WParmUSer = TxtUser.Text
            ' The third argument "J" is passed unchanged on every call, in both views.
            WSvarHF = WebService.GetHlutafelag(WKennitala, WParmUSer, "J")
            ' A return code of "0" is taken as success. Any other code skips all filling, leaves
            ' the earlier results on screen and shows RetLys.
            If CompareStrings(WSvarHF.Retkod, "0") = 0 Then
                ' The Excel button is enabled only here and in the person branch, after a lookup
                ' that returned "0".
                btnExcel1.Enabled = True
                ' The 10-character number from the reply is split as characters 1–6, a dash, then
                ' 7–10, so ten digits become an 11-character text such as 123456-7890.
                textKennitala.Text = (DoBuiltInSubSt(WSvarHF.KENNITALA, 1, 6) & "-" & DoBuiltInSubSt(WSvarHF.KENNITALA, 7, 4)).Trim
                textHlutafelag.Text = WSvarHF.STYTTHEITI.Trim
                textHFFulltNafn.Text = WSvarHF.FULLTHEITI.Trim
                ' Each address is street, postcode and place, joined with " - " separators after
                ' each part is trimmed.
                textAdsetur.Text = WSvarHF.ADSETUR.Trim & " - " & WSvarHF.PONR_ADSET.Trim & " -  " & WSvarHF.POFANG_ADSET.Trim
                textLogheimili.Text = WSvarHF.LOGHEIMILI.Trim & " - " & WSvarHF.PNR_LOGHEIM.Trim & " -  " & WSvarHF.POFANG_LOGH.Trim
                textDags.Text = DateTime.Now.ToString
                textRekstarform.Text = WSvarHF.REKSTARFORM.Trim & " - " & WSvarHF.RFORMLYSING.Trim
                textKtalaVidtak.Text = WSvarHF.VT_KENNITALA.Trim
                textNafnVidtak.Text = WSvarHF.VT_NAFN.Trim
                textHlutafe.Text = WSvarHF.HLUTAFE.ToString.Trim
                textGjaldmidill.Text = WSvarHF.GJMID_HLUTAF.ToString.Trim
                ' Restrictions and the redemption duty are shown as "Nei" when the trimmed flag is
                ' "0" and as "Já" for any other value.
                If CompareStrings(WSvarHF.HOMLUR.Trim, "0") = 0 Then
                    textHomlur.Text = "Nei"
                Else
                    textHomlur.Text = "Já"
                End If
                textFirmadRita.Text = WSvarHF.FIRM_RITA.Trim
                If CompareStrings(WSvarHF.LAUSNARSK.Trim, "0") = 0 Then
                    textLausnarskylda.Text = "Nei"
                Else
                    textLausnarskylda.Text = "Já"
                End If
                textTilgangur.Text = WSvarHF.TILGANGUR.Trim
                textISAT.Text = ""
                ' Only the first ISAT row whose trimmed status compares equal to a single blank is
                ' shown. Later rows are ignored, and with no such row the field stays empty.
                For Each Visbending As DataRow In WSvarHF.ISAT.Tables(0).Rows
                    DataLina = Visbending
                    If CompareStrings(DataLina("ISATSTADA").ToString.Trim, " ") = 0 Then
                        textISAT.Text = DataLina("ISATKODI").ToString.Trim() & " - " & DataLina("LYSING").ToString.Trim()
                        Exit For
                    End If
                Next
                ' The label's dates are built from day, month and year joined with dots, without
                ' zero padding, in the same way as rows 20 and 21 of the Excel export.
                WDagtest = WSvarHF.DAG_SID_BR.Day.ToString & "." & WSvarHF.DAG_SID_BR.Month.ToString & "." & WSvarHF.DAG_SID_BR.Year.ToString
                label17.Text = "Stjórn m.v. dagssetningu síðustu breytinga " & WDagtest
                WDagtest = WSvarHF.DAGS_SAMTH.Day.ToString & "." & WSvarHF.DAGS_SAMTH.Month.ToString & "." & WSvarHF.DAGS_SAMTH.Year.ToString
                label17.Text = label17.Text & " en dagsetning samþykkta er frá " & WDagtest
                ' The in-memory file is emptied first, so each lookup replaces the grid contents
                ' instead of adding to them.
                MemFile.DataSet.Clear()
                ' Four passes over the same rows write TEGUND 1, then 4, then 5, then 2. The order
                ' of the passes, not the order of the reply, sets the order of the grid rows.
                For Each Visbending As DataRow In WSvarHF.Adilar.Tables(0).Rows
                    DataLina = Visbending
                    If CompareStrings(DataLina("TEGUND").ToString.Trim(), "1") = 0 Then
                        mStada = AdjustRightLength(DataLina("STODULYS").ToString.Trim(), 30)
                        mLysing = AdjustRightLength(DataLina("TEGLYSING").ToString.Trim(), 30)
                        mKenni = AdjustRightLength(DataLina("KENNADILA").ToString.Trim(), 11)
                        ' The identity number is split 6 + dash + 4, which gives 11 characters and
                        ' exactly fills the 11-character field.
                        mKenni = AdjustRightLength((DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 1, 6) & "-" & DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 7, 4)).Trim(), 11)
                        mNafn = AdjustRightLength(DataLina("NafnADILA").ToString.Trim(), 31)
                        mHeimili = AdjustRightLength(DataLina("HeimADILA").ToString.Trim(), 21)
                        mPonr = AdjustRightLength(DataLina("PnrADILA").ToString.Trim(), 3)
                        mPost = AdjustRightLength(DataLina("PostADILA").ToString.Trim(), 25)
                        ' Write takes its values from the shared m* fields set just above, so
                        ' every field must be assigned before each call.
                        MemFile.Write("MemFileFmt", Indicators)
                    End If
                Next
                ' This pass is the same as the first except that it selects TEGUND "4".
                For Each Visbending As DataRow In WSvarHF.Adilar.Tables(0).Rows
                    DataLina = Visbending
                    If CompareStrings(DataLina("TEGUND").ToString.Trim(), "4") = 0 Then
                        mStada = AdjustRightLength(DataLina("STODULYS").ToString.Trim(), 30)
                        mLysing = AdjustRightLength(DataLina("TEGLYSING").ToString.Trim(), 30)
                        mKenni = AdjustRightLength((DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 1, 6) & "-" & DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 7, 4)).Trim(), 11)
                        mNafn = AdjustRightLength(DataLina("NafnADILA").ToString.Trim(), 31)
                        mHeimili = AdjustRightLength(DataLina("HeimADILA").ToString.Trim(), 21)
                        mPonr = AdjustRightLength(DataLina("PnrADILA").ToString.Trim(), 3)
                        mPost = AdjustRightLength(DataLina("PostADILA").ToString.Trim(), 25)
                        MemFile.Write("MemFileFmt", Indicators)
                    End If
                Next
                For Each Visbending As DataRow In WSvarHF.Adilar.Tables(0).Rows
                    DataLina = Visbending
                    If CompareStrings(DataLina("TEGUND").ToString.Trim(), "5") = 0 Then
                        mStada = AdjustRightLength(DataLina("STODULYS").ToString.Trim(), 30)
                        mLysing = AdjustRightLength(DataLina("TEGLYSING").ToString.Trim(), 30)
                        mKenni = AdjustRightLength((DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 1, 6) & "-" & DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 7, 4)).Trim(), 11)
                        mNafn = AdjustRightLength(DataLina("NafnADILA").ToString.Trim(), 31)
                        mHeimili = AdjustRightLength(DataLina("HeimADILA").ToString.Trim(), 21)
                        mPonr = AdjustRightLength(DataLina("PnrADILA").ToString.Trim(), 3)
                        mPost = AdjustRightLength(DataLina("PostADILA").ToString.Trim(), 25)
                        MemFile.Write("MemFileFmt", Indicators)
                    End If
                Next
                For Each Visbending As DataRow In WSvarHF.Adilar.Tables(0).Rows
                    DataLina = Visbending
                    If CompareStrings(DataLina("TEGUND").ToString.Trim(), "2") = 0 Then
                        mStada = AdjustRightLength(DataLina("STODULYS").ToString.Trim(), 30)
                        mLysing = AdjustRightLength(DataLina("TEGLYSING").ToString.Trim(), 30)
                        mKenni = AdjustRightLength((DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 1, 6) & "-" & DoBuiltInSubSt(DataLina("KENNADILA").ToString(), 7, 4)).Trim(), 11)
                        mNafn = AdjustRightLength(DataLina("NafnADILA").ToString.Trim(), 31)
                        mHeimili = AdjustRightLength(DataLina("HeimADILA").ToString.Trim(), 21)
                        mPonr = AdjustRightLength(DataLina("PnrADILA").ToString.Trim(), 3)
                        mPost = AdjustRightLength(DataLina("PostADILA").ToString.Trim(), 25)
                        MemFile.Write("MemFileFmt", Indicators)
                    End If
                Next
                ' The grid is bound to the table behind MemFile, and the Excel export then reads
                ' its cells by column position.
                GridHlutafelag.DataSource = MemFile.DataSet.Tables(0)
                If MemFile.DataSet.Tables(0).Rows.Count = 0 Then
                    LblMsg.Text = "Engar færslur fundust"
                Else
                    LblMsg.Text = "Færslur fundust"
                End If
                ' A flag of "0" hides the removal group. Any other value shows it, and the Excel
                ' export then adds its warning to C5.
                If CompareStrings(WSvarHF.BROTTFELLT.Trim, "0") = 0 Then
                    groupBrottfellt.Visible = False
                Else
                    WDagtest = WSvarHF.DAG_BROTTF.ToString.Trim()
                    ' Only the first 10 characters of the removal date's text form are shown.
                    groupBrottfellt.Text = "Brottfellt þann: " + DoBuiltInSubSt(WDagtest, 1, 10)
                    textAstBrottf.Text = WSvarHF.AFSKRAD_TEG.Trim()
                    groupBrottfellt.Visible = True
                End If
            Else
                ' On failure the service's own message text is shown, and the form keeps whatever
                ' an earlier lookup filled in.
                MessageBox.Show(Me, WSvarHF.RetLys, "Upp hefur komið villa:", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                LblMsg.Text = "Leiðréttið innslátt og reynið aftur"
            End If
        ElseIf radioTS.Checked Then
            WKennitala = AdjustRightLength(txtKennitala.Text, 10)
            ' In this view the displayed number comes from the typed input, not from the reply, so
            ' it is set even when the lookup fails.
            textKennitala.Text = (DoBuiltInSubSt(WKennitala, 1, 6) & "-" & DoBuiltInSubSt(WKennitala, 7, 4)).Trim
            WParmUSer = TxtUser.Text
            WSvarTS = WebService.GetTengistStjornum(WKennitala, WParmUSer, "J")
            If CompareStrings(WSvarTS.Retkod, "0") = 0 Then
                btnExcel1.Enabled = True
                tKenni = AdjustRightLength((DoBuiltInSubSt(WSvarTS.KTALA_ADILA, 1, 6) & "-" & DoBuiltInSubSt(WSvarTS.KTALA_ADILA, 7, 4)).Trim, 11)
                ' The person's name also goes into textHlutafelag, because the Excel title in row
                ' 3 reads that box in both views.
                textHlutafelag.Text = WSvarTS.NafnAdila.Trim()
                textNafnAdila.Text = WSvarTS.NafnAdila.Trim()
                textHeimiliAdila.Text = WSvarTS.HeimiliAdila.Trim()
                textPostfangAdila.Text = WSvarTS.PonrAdila.Trim & " - " & WSvarTS.PostfangAdila.Trim()
                textDags.Text = DateTime.Now.ToString
                ' MemFile2 is emptied so the person grid shows only this lookup's rows, in the
                ' order the reply gives them.
                MemFile2.DataSet.Clear()
                For Each Visbending As DataRow In WSvarTS.I_STJORNUM.Tables(0).Rows
                    DataLina = Visbending
                    tKenni = AdjustRightLength((DoBuiltInSubSt(DataLina("KENNITALA").ToString(), 1, 6) & "-" & DoBuiltInSubSt(DataLina("KENNITALA").ToString(), 7, 4)).Trim(), 11)
                    tHlutafelag = AdjustRightLength(DataLina("NAFNHLUTAF").ToString.Trim(), 31)
                    tStada = AdjustRightLength(DataLina("LYS_STODU").ToString.Trim(), 30)
                    tLysing = AdjustRightLength(DataLina("LYS_TEGUND").ToString.Trim(), 30)
                    tHeimili = AdjustRightLength(DataLina("HeimFyrir").ToString.Trim(), 21)
                    tPonr = AdjustRightLength(DataLina("PnrFyrir").ToString.Trim(), 3)
                    tPost = AdjustRightLength(DataLina("PostFyrir").ToString.Trim(), 25)
                    ' The removal flag is kept as text. The Excel export then compares it with "N"
                    ' to decide whether to show the date.
                    tBrottfellt = AdjustRightLength(DataLina("Brottfellt").ToString.Trim(), 5)
                    WDagtest = DataLina("BrottDags").ToString.Trim()
                    ' A removal date that is not blank is parsed under the current culture and
                    ' converted. Text that does not parse raises an exception out of this handler,
                    ' and a blank gives Date.MinValue.
                    If CompareStrings(WDagtest, " ") <> 0 Then
                        tBrottDags = ASNA.VisualRPG.Runtime.DateTime.ConvertStampToDate(DateTime.Parse(WDagtest))
                    Else
                        tBrottDags = DateTime.MinValue
                    End If
                    ' Each row is written from the shared t* fields, so all of them are assigned
                    ' above before every Write.
                    MemFile2.Write("MemFile2Fmt", Indicators)
                Next
                GridIStjornum.DataSource = MemFile2.DataSet.Tables(0)
                If MemFile2.DataSet.Tables(0).Rows.Count = 0 Then
                    LblMsg.Text = "Engar færslur fundust"
                Else
                    LblMsg.Text = "Færslur fundust"
                End If
            Else
                MessageBox.Show(Me, WSvarTS.RetLys, "Upp hefur komið villa:", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                LblMsg.Text = "Leiðréttið innslátt og reynið aftur"
            End If
        End If
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The application exits even when the settings file could not be opened, because
    ''' BuaTilTextaskra returns after showing its message.
    ''' </summary>
    Private Sub btnBuid_Click(sender As System.Object, e As System.EventArgs) Handles btnBuid.Click
        Call BuaTilTextaskra()
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Switching to the person view changes the prompt, moves to tab 1 and puts focus on the lookup
    ''' button.
    ''' </summary>
    Private Sub radioTS_Click(sender As Object, e As EventArgs) Handles radioTS.Click
        If radioTS.Checked = True Then
            labelKennitala.Text = "Kennitala aðila"
            tabControl1.SelectedIndex = 1
            BtnHlutaf.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The company view uses tab 0 and its own prompt text.
    ''' </summary>
    Private Sub radioHF_Click(sender As Object, e As EventArgs) Handles radioHF.Click
        If radioHF.Checked = True Then
            labelKennitala.Text = "Kennitala fyrirtækis"
            tabControl1.SelectedIndex = 0
            BtnHlutaf.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the file named by WTxtSkra as a "USER:" line followed by 15 lines of fixed text.
    ''' The length of the user text and its first ten characters are written into set positions of
    ''' these lines, and every line is upper-cased as it is written.
    ''' </summary>
    Private Sub BuaTilTextaskra()
        Try
            ' The False argument overwrites any existing file. If opening fails, a message is
            ' shown and nothing is written.
            WriteAFile = New StreamWriter(WTxtSkra.Trim, False, System.Text.ASCIIEncoding.ASCII)
        Catch ex As Exception
            MessageBox.Show(Me, "Villa kom upp við að geyma ini-skrá." & NewLine & ex.Message, "Villa - Gekk ekki að vista ini-skrá, er forritið opið tvisvar ?", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        WTxtLina = "USER:"
        WriteAFile.WriteLine(WTxtLina)
        ' The trimmed length is held as a two-digit decimal, and pwlenc then gives its two digit
        ' characters.
        pwlen = ASNA.VisualRPG.Runtime.FixedDecimal.Truncate(TxtUser.Text.Trim.Length, 2, 0, False)
        pwlenc = MergeRight(DecimalToMemUnits(pwlen, 2, 0), pwlenc)
        WTxtLina = "3032GHA49G6e35F5497G9ssY642324DFH9Ge6g35F549KGTRs46193246ADFeGGgFgFGFd49KYE46373246GFeHGSREYg54gd9KT9E4"
        ' The length's first digit goes into position 21 and its second digit into position 68 of
        ' the same line.
        WTxtLina = DoBuiltInSubStAssign(WTxtLina, 21, 1, DoBuiltInSubSt(pwlenc, 1, 1), False)
        WTxtLina = DoBuiltInSubStAssign(WTxtLina, 68, 1, DoBuiltInSubSt(pwlenc, 2, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)

        WTxtLina = "90324JTR58636554F5H97G9E4670324f6A49G63HGYgT97G9Efsd7032303246A4RYT35sdfFD497G9E464f6A49G63HGYgT97G9Efs"
        ' Character n of the upper-cased user text goes into a fixed position of the n-th
        ' following line, and only when the text is at least n characters long.
        If pwlen >= 1 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 30, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 1, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)

        WTxtLina = "FH9Ge6g35F549KGTRs46193246ADFeGGgFgFGFd3032GHA49G6e35F5497G9ssY642324D49KYE46373246GFeHGSREYg54gd9KT9E4"
        If pwlen >= 2 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 66, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 2, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "2BCNVKE46fsfd6D7HKLL46156TRGUKRDX49G63d65fF54FGHL83246A49403246ffA49G6CYTfÚK4694324CNB9G636545F549GFHG4"
        If pwlen >= 3 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 90, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 3, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "HJHJG9E46AKadsfHJCK65BN79E454544HJ49G6NBC5073246SGNC635F5903246A4d96Nff4SL10324649FGADSF54ghg97G9JKLF4"
        If pwlen >= 4 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 7, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 4, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "549KGTRs46193246ADFeGGgFgFFd49K3032GHA49GÞe35F5497G9ssY642324DFH9Ge6g35FYE46373246GFeHGSREYg54gd9KT9E4"
        If pwlen >= 5 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 42, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 5, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "924f6AF49G63HGYgT97G9Esd7032303246A4RYT35s0324JTR586/6554F5H97G9E46703dfFDÆ97G#E464f6A49G63HGYgT97G9Efs"
        If pwlen >= 6 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 82, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 6, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "6g35F549KGTRs46193246ADFeGGgFgFGFd49KE46373246GFeHGSR&3032GHA49G6e35F5497G9ssY642324DFÖ9GeYg54gd9=T9E4"
        If pwlen >= 7 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 31, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 7, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "sfd6D7ÐKLL46156TRGUKRDX49G63%]6fF54FGHLK6283246A49406545F549GFHG3246ffA49G6CYTfHBCNVKE46f9432+CB9G634"
        If pwlen >= 8 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 54, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 8, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "3246HJHJG9E4(AKadsfHJCK65BN7G49E4Ó54544HDSF54ghg97G9JKLF4J49073246SGNC635F5903246A4d96Nff4SL10G6NBC549FGA"
        If pwlen >= 9 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 14, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 9, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "G9$4654544HJ49073246SGNC635F3246HJHJG9E46AKadsfHJCK65BN75903246A6NBC549FGADSF4ghg97G9JKLF44d96Nff4SL10G"
        ' Unlike the lines before it, the tenth character is placed only when the length is
        ' exactly 10.
        If pwlen = 10 Then WTxtLina = DoBuiltInSubStAssign(WTxtLina, 86, 1, DoBuiltInSubSt(TxtUser.Text.ToUpper(), 10, 1), False)
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        ' The last four lines carry no user data and are always written unchanged.
        WTxtLina = "46HJHJG9E46AKadsfHJCK65BN75903G9E4654544HJ49073246SGNC635F32246A4d96Nff4SL10G6NBC549FGADSF54ghg97G9JKLF4"
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "03G9E4654544HJ49073246SGNC635F3224646HJHJG9E&6AKadsfHJCK65BN759A4d96Nff4SL10G6NBC549FGADSF54ghg97G9JKLF4"
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "4654544HJ49073246SGNC635F32246A4d96Nff4S%146HJHJG9E46AKadsfHJCK65BN75903G9E0G6NBC549FGADSF54ghg97G9JKLF4"
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        WTxtLina = "4544HJ49073246SGNC635F32246A4d96Nff4SL46HJHJG9E46AKadsfHJCK65BN75903G9E46510G6NBC549FGADSF54ghg97G9JKLF4"
        WriteAFile.WriteLine(WTxtLina.ToUpper)
        ' The writer is closed here so the file is flushed before the application exits.
        WriteAFile.Close()
        WriteAFile = Nothing
    End Sub


End Class
End Namespace
