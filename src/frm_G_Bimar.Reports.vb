Imports ESH
Imports ESH.Error
Imports ESH.Public
Partial Public Class frm_G_Bimar
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Eight buttons share this handler. First it collects one patient filter, w, from the checked
    ''' boxes. Then it uses the sender's name to choose a report: the patient list, a chart, one of
    ''' four filtered sub-report forms, or the receipt or payment list screen.
    ''' </summary>
    Public Sub CmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdReport_Ghabz.Click, CmdReport_Peyvand.Click, CmdReport_Komak.Click, CmdReport_Daryaft.Click, Cmd_Chart.Click, CmdReport.Click, cmdReport_Daro.Click, CmdReport_Naghd.Click

        ' Any exception raised while building the filter or opening a report goes to the Catch,
        ' which shows it with Error_Box.
        Try

            ' w stays empty when nothing is checked. Otherwise it is a chain of conditions that
            ' each begin with " AND T_Bimaran.", so every consumer appends it after its own base
            ' condition on a query that can see T_Bimaran.
            Dim w As String = ""
            ' Code ranges come from two pickers. Name_Code supplies the column and Val turns each
            ' ID into a number, with a non-numeric ID becoming 0. If the first code is larger than
            ' the second, Between matches nothing.
            If CHB_Bimar.Checked Then w &= " AND T_Bimaran." & Z_Bimar.Name_Code & " Between " & Val(Z_Bimar.ID) & " AND " & Val(Z_Bimar2.ID)
            If CHB_Doctor.Checked Then w &= " AND T_Bimaran." & Z_Doctor.Name_Code & " Between " & Val(Z_Doctor.ID) & " AND " & Val(Z_Doctor2.ID)
            If CHB_Hosbital.Checked Then w &= " AND T_Bimaran." & Z_Hosbital.Name_Code & " Between " & Val(Z_Hosbital.ID) & " AND " & Val(Z_Hosbital2.ID)
            ' The picker's ID is placed right after "in", so for the SQL to be valid it must
            ' already be a parenthesised list of codes.
            If CHB_Meliat.Checked Then w &= " AND T_Bimaran.Code_SL_Meliat in " & Z_SL_Meliat.ID
            If CHB_City.Checked Then w &= " AND T_Bimaran.Code_SL_City in " & Z_SL_City.ID
            If CHB_Poshesh.Checked Then w &= " AND T_Bimaran.Code_SL_Poshesh in " & Z_SL_Poshesh.ID
            If CHB_Jop.Checked Then w &= " AND T_Bimaran.Code_SL_Jop in " & Z_SL_Jop.ID

            If CHB_Tahsilat.Checked Then w &= " AND T_Bimaran.Code_SL_Tahsilat in " & Z_SL_Tahsilat.ID
            If CHB_Maskan.Checked Then w &= " AND T_Bimaran.Code_SL_Maskan in " & Z_SL_Maskan.ID
            If Chb_Tahol.Checked Then w &= " AND T_Bimaran.Code_SL_Tahol in " & Z_SL_Tahol.ID
            If CHB_Jop_P.Checked Then w &= " AND T_Bimaran.Code_SL_Jop_P in " & Z_SL_Jop_P.ID
            If CHB_Jop_H.Checked Then w &= " AND T_Bimaran.Code_SL_Jop_H in " & Z_SL_Jop_H.ID
            If CHB_Tahsilat_H.Checked Then w &= " AND T_Bimaran.Code_SL_Tahsilat_H in " & Z_SL_Tahsilat_H.ID
            If CHB_Bime.Checked Then w &= " AND T_Bimaran.Code_SL_Bime in " & Z_SL_Bime.ID
            If CHB_Bime_Takmili.Checked Then w &= " AND T_Bimaran.Code_SL_BimeTakmili in " & Z_SL_Bime_Takmili.ID
            If CHB_Elat.Checked Then w &= " AND T_Bimaran.Code_SL_Elat in " & Z_SL_Elat.ID
            If CHB_Dializ.Checked Then w &= " AND T_Bimaran.Code_SL_Dializ in " & Z_SL_Dializ.ID
            If CHB_Hepatit.Checked Then w &= " AND T_Bimaran.Code_SL_Hepatit in " & Z_SL_Hepatit.ID
            If CHB_City_Dializ.Checked Then w &= " AND T_Bimaran.Code_SL_City_Dializ in " & Z_SL_City_Dializ.ID
            If CHB_Jesmi.Checked Then w &= " AND T_Bimaran.Code_SL_Jesmi in " & Z_SL_Jesmi.ID
            If CHB_Rejim.Checked Then w &= " AND T_Bimaran.Code_SL_Rejim in " & Z_SL_Rejim.ID
            If CHB_Other.Checked Then w &= " AND T_Bimaran.Code_SL_Other in " & Z_SL_Other.ID
            If CHB_Vaziat.Checked Then w &= " AND T_Bimaran.Code_SL_Vaziat in " & Z_SL_Vaziat.ID
            If CHB_Prdakht.Checked Then w &= " AND T_Bimaran.Code_SL_Pardakht in " & Z_SL_Prdakht.ID
            If CHB_Bank.Checked Then w &= " AND T_Bimaran.Code_SL_Bank in " & Z_SL_Bank.ID
            If CHB_Fote.Checked Then w &= " AND T_Bimaran.Code_SL_Fote in " & Z_SL_Fote.ID


            ' Dates are compared as quoted text with single quotes doubled, so both bounds and the
            ' stored dates need the same fixed-width layout to order correctly.
            If CHB_D_M.Checked Then w &= " AND T_Bimaran.Date_M Between '" & Z_Date_M.Text.Replace("'", "''") & "' AND '" & Z_Date_M2.Text.Replace("'", "''") & "' "
            If CHB_D_Tavalod.Checked Then w &= " AND T_Bimaran.Date_Tavalod Between '" & Z_D_Tavalod.Text.Replace("'", "''") & "' AND '" & Z_D_Tavalod2.Text.Replace("'", "''") & "' "
            If CHB_D_Start.Checked Then w &= " AND T_Bimaran.Date_Start Between '" & Z_D_Start.Text.Replace("'", "''") & "' AND '" & Z_D_Start2.Text.Replace("'", "''") & "' "
            If CHB_D_Dializ.Checked Then w &= " AND T_Bimaran.Date_Dializ Between '" & Z_D_Dializ.Text.Replace("'", "''") & "' AND '" & Z_D_Dializ2.Text.Replace("'", "''") & "' "
            If CHB_D_Fote.Checked Then w &= " AND T_Bimaran.Date_Fote Between '" & Z_D_Fote.Text.Replace("'", "''") & "' AND '" & Z_D_Fote2.Text.Replace("'", "''") & "' "


            ' Amounts pass through Val. The household and dialysis counts on the next lines insert
            ' Z_Val as it stands.
            If CHB_Price.Checked Then w &= " AND T_Bimaran.Price_M Between " & Val(Z_Price11.z_Price) & " AND " & Val(Z_Price12.z_Price)
            If CHB_Aele.Checked Then w &= " AND T_Bimaran.Num_Afrad Between " & txtAele.Z_Val & " AND " & txtAele2.Z_Val
            If CHB_T_Dializ.Checked Then w &= " AND T_Bimaran.Num_Dializ Between " & txtDializ.Z_Val & " AND " & txtDializ2.Z_Val

            ' A city matches when its S row joins an S2 row whose ID_SC equals '201' followed by
            ' the trimmed S.xID, and that S2 code is in the chosen province list. The next line
            ' applies the same test to the dialysis city.
            If CHB_Ostan.Checked Then w &= " AND T_Bimaran.Code_SL_City in(Select S.ID_SC From SUB_Child S inner join SUB_Child S2 On '201' + ltrim(S.xID) = S2.ID_SC Where S2.ID_SC in " & Z_SL_Ostan1.ID & ")"
            If CHB_Ostan2.Checked Then w &= " AND T_Bimaran.Code_SL_City_Dializ in(Select S.ID_SC From SUB_Child S inner join SUB_Child S2 On '201' + ltrim(S.xID) = S2.ID_SC Where S2.ID_SC in " & Z_SL_Ostan3.ID & ")"
            ' List codes are compared as quoted strings, with quotes doubled.
            If CHB_List_Daro.Checked Then w &= " AND T_Bimaran.Code_List_Daro = '" & CStr(Z_List_Daro.ID).Replace("'", "''") & "'"
            If Chb_List_Sabeghe.Checked Then w &= " AND T_Bimaran.Code_List_Sabeghe = '" & CStr(Z_List_Sabeghe.ID).Replace("'", "''") & "'"

            ' These conditions compare stored codes with the combo's SelectedIndex, so each
            ' combo's item order must match the stored values.
            If CHB_C_Jens.Checked Then w &= " AND T_Bimaran.Jensiat = " & Z_C_Jens.SelectedIndex
            If CHB_C_Blod.Checked Then w &= " AND T_Bimaran.GR_Blode = '" & Z_C_Blod.Text.Replace("'", "''") & "'"
            If CHB_C_Erhash.Checked Then w &= " AND T_Bimaran.GR_Erhash = '" & Z_C_Erhash.Text.Replace("'", "''") & "'"
            If CHB_C_HIV.Checked Then w &= " AND T_Bimaran.HIV = " & Z_C_HIV.SelectedIndex
            If CHB_Olaviat.Checked Then w &= " AND T_Bimaran.Olaviat = " & Z_C_Olaviat.SelectedIndex
            If CHB_C_Am.Checked Then w &= " AND T_Bimaran.IS_Sadat = " & z_C_AM.SelectedIndex
            ' The patient's status, computed by dbo.Get_Bimar, is matched against the combo's text
            ' rather than an index.
            If CHB_C_BGN.Checked Then w &= " AND dbo.Get_Bimar(T_Bimaran.Code_M,T_Bimaran.BGN) = '" & Z_C_BGN.Text.Replace("'", "''") & "'"


            Select Case sender.name
                ' Both the list and the chart start from a temporary view of the filtered
                ' patients. Code_M > 0 is the base condition that w extends.
                Case CmdReport.Name, Cmd_Chart.Name

                    Dim ViewName_Chart As String = ESH_Public.Get_TMP_Name("C_Rpt_")
                    ESH_Data.Sql_Command(Me, " Create View " & ViewName_Chart & " AS SELECT T_Bimaran.* FROM T_Bimaran Where T_Bimaran.Code_M > 0 " & w)
                    ' The Finally drops this view even when the preview or the chart throws.
                    Try
                    If sender.name = CmdReport.Name Then
                        ' The list report previews the patient view directly as kind 2, titled
                        ' with the form's caption.
                        MDL_Form_Load(Me, New frm_Prv(ViewName_Chart, 2, Text), False)
                    Else
                        ' The chart needs a second temporary view, built on top of the first one.
                        Dim ViewName As String = ESH_Public.Get_TMP_Name("C_Rpt_")

                        ' Each column alias is a checkbox caption with its colons removed, so the
                        ' chart's groupings carry the same names as the filter labels.
                        Dim Q = " Create View " & ViewName & " AS Select Price_M as Price,Date_M as Date_Chart,dbo.Get_Bimar(Code_M,BGN) [وضعیت] "
                        Q &= ",dbo.Get_Name_HB(Code_HB) as [" & CHB_Hosbital.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Name_Dr(Code_Dr) as [" & CHB_Doctor.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Meliat) as [" & CHB_Meliat.Text.Replace(":", "") & "]"

                        Q &= ",dbo.Get_Child(Code_SL_City) as [" & CHB_City.Text.Replace(":", "") & "]"
                        ' A correlated subquery finds the city's S2 row by the same '201' + xID
                        ' join used in the filter, then names it as the province column.
                        Q &= ",dbo.Get_Child((Select S2.ID_SC FROM SUB_Child S inner join SUB_Child S2 On '201' + ltrim(S.xID) = S2.ID_SC AND Code_SL_City= S.ID_SC )) as [" & CHB_Ostan.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Poshesh) as [" & CHB_Poshesh.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Jop) as [" & CHB_Jop.Text.Replace(":", "") & "]"

                        Q &= ",dbo.Get_Child(Code_SL_Tahsilat) as [" & CHB_Tahsilat.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Maskan) as [" & CHB_Maskan.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Tahol) as [" & Chb_Tahol.Text.Replace(":", "") & "]"


                        Q &= ",dbo.Get_Child(Code_SL_Jop_P) as [" & CHB_Jop_P.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Jop_H) as [" & CHB_Jop_H.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Tahsilat_H) as [" & CHB_Tahsilat_H.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Bime) as [" & CHB_Bime.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_BimeTakmili) as [" & CHB_Bime_Takmili.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Elat) as [" & CHB_Elat.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Dializ) as [" & CHB_Dializ.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Hepatit) as [" & CHB_Hepatit.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_City_Dializ) as [" & CHB_City_Dializ.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child((Select S2.ID_SC FROM SUB_Child S inner join SUB_Child S2 On '201' + ltrim(S.xID) = S2.ID_SC AND Code_SL_City_Dializ= S.ID_SC )) as [" & CHB_Ostan2.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Jesmi) as [" & CHB_Jesmi.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Rejim) as [" & CHB_Rejim.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Other) as [" & CHB_Other.Text.Replace(":", "") & "]"

                        Q &= ",dbo.Get_Child(Code_SL_Vaziat) as [" & CHB_Vaziat.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Pardakht) as [" & CHB_Prdakht.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Bank) as [" & CHB_Bank.Text.Replace(":", "") & "]"
                        Q &= ",dbo.Get_Child(Code_SL_Fote) as [" & CHB_Fote.Text.Replace(":", "") & "]"

                        ' IS_Sadat maps 0 and 1 to labels. Any other value gives NULL.
                        Q &= ",Case IS_Sadat When 0 then 'عام' when 1 then 'سادات' end as [" & CHB_C_Am.Text.Replace(":", "") & "]"

                        ' Only the first four characters of each date are kept, so rows whose
                        ' dates share that prefix fall into one group.
                        Q &= ",Left(Date_M,4) as [" & CHB_D_M.Text.Replace(":", "") & "]"
                        Q &= ",Left(Date_Tavalod,4) as [" & CHB_D_Tavalod.Text.Replace(":", "") & "]"
                        Q &= ",Left(Date_Start,4) as [" & CHB_D_Start.Text.Replace(":", "") & "]"
                        Q &= ",Left(Date_Dializ,4) as [" & CHB_D_Dializ.Text.Replace(":", "") & "]"
                        Q &= ",Left(Date_Fote,4) as [" & CHB_D_Fote.Text.Replace(":", "") & "]"

                        ' The two blood-group columns are concatenated into one text.
                        Q &= ",Num_Afrad as [تعداد خانوار],Num_Dializ as [تعداد دیالیز],GR_Blode+GR_Erhash as [گروه خونی],Olaviat as [اولویت]"

                        ' The chart view reads from the patient view under the alias T, so w
                        ' already applies to it.
                        Q &= " From " & ViewName_Chart & " AS T "

                        ESH_Data.Sql_Command(Me, Q)
                        ' This inner Finally drops the chart view before the outer Finally drops
                        ' the patient view.
                        Try
                        ' The chart is loaded from the chart view. The last argument is the unit
                        ' label for the counts.
                        Mdls_Report.MDL_Chart_Load(Me, ViewName, False, "نفر")

                        Finally
                        ESH_Data.Sql_Command(Me, " Del_Filde " & ViewName)
                        End Try
                    End If
                    Finally
                    ESH_Data.Sql_Command(Me, " Del_Filde " & ViewName_Chart)
                    End Try
                ' These forms keep " " & w as their TableName and append it to their own queries.
                ' frm_G_Daro and frm_G_Naghd join T_Bimaran, which is why the T_Bimaran-qualified
                ' conditions resolve there.
                Case CmdReport_Peyvand.Name
                    MDL_Form_Load(Me, New frm_G_Peyvand(" " & w), True)
                Case CmdReport_Komak.Name
                    MDL_Form_Load(Me, New frm_G_Komak(" " & w), True)
                Case CmdReport_Naghd.Name
                    MDL_Form_Load(Me, New frm_G_Naghd(" " & w), True)
                Case cmdReport_Daro.Name
                    MDL_Form_Load(Me, New frm_G_Daro(" " & w), True)
                ' The list screen receives Code_M conditions rather than a join. The same filter w
                ' is applied inside a subquery over T_Bimaran, and sender Is CmdReport_Daryaft
                ' picks between the two list kinds.
                Case CmdReport_Daryaft.Name, CmdReport_Ghabz.Name
                    ' The patients' trust receipts (دريافت وجه) or payments (قبوض) in their list screen.
                    MDL_Form_SMA(Me, If(sender Is CmdReport_Daryaft, Z_SH.Noe_SMA.N_Naghd_D_Bimar, Z_SH.Noe_SMA.N_Naghd_P_Bimar), False, False, " AND Code_M in (Select Code_M From T_Bimaran Where Code_M > 0 " & w & ")")
            End Select


        Catch ex As Exception
            ' Shows the caught exception with this form as the owner.
            ESH_Error.Error_Box(ex, Me)

        End Try


    End Sub


End Class
