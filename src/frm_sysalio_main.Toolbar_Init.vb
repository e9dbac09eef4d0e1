' Lays out the form's toolbar rows for the parts list, cut list, extras, settings and help. Each
' row is a chain of panels placed left to right, and each panel has a caption label spanning its
' buttons and a divider label at its left edge. The edition flags decide which panels and buttons
' are shown. When a panel is hidden, the next visible panel or the row's end panel is moved up to
' follow the previous visible panel, so no gap is left. All sizes come from the current Left and
' Right of the buttons, so the buttons must already be placed when this runs.
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

#Region "Topmenu_Init"

    ''' <summary>
    ''' Lays out the toolbar groups from left to right. Every panel's position depends on the final
    ''' width of the panel before it, so the steps must run in this order. The flags bASteel_Pro,
    ''' bSYSALIO_BasicEdition and bExpired are read here and must be set before the call. Most Visible
    ''' values are set in both branches, so calling this again after a flag changes mostly reflows
    ''' the toolbar.
    ''' </summary>
    Public Sub TB_Init()
        ' mbOK is True, so each Select Case on a flag below acts as an If: the Case mbOK branch
        ' runs when the flag is True, and Case Else runs when it is False.
        Dim mbOK As Boolean = True

        With Panel_TB_PartsList_Sub1
            .Left = 0
            ' The panel width is the last button's Right plus a 6 pixel margin. For example, a
            ' last button ending at 120 gives a width of 126.
            .Width = Button_Print_PartsList.Right + 6
        End With

        With Label_TB_PartsList_Sub1
            ' Left must be set before Width, because the Width line reads the label's own .Left
            ' inside the With. With a first button at Left 10 and a last button at Right 120, the
            ' label gets Left 8 and Width 120 - 8 + 2 = 114, so it reaches 2 pixels past each
            ' outer button.
            .Left = Button_NewProject.Left - 2
            .Width = Button_Print_PartsList.Right - .Left + 2
        End With

        With Panel_TB_PartsList_Sub2
            ' Each panel starts 3 pixels after the previous panel's Right. If Sub1 sits at 0 with
            ' width 126, its Right is 126, so this panel starts at 129.
            .Left = Panel_TB_PartsList_Sub1.Right + 3
            .Width = Button_RecPos_Up.Right + 6
        End With

        With Label_Div_TB_PartsList_Sub2
            ' The divider label sits at the panel's own left edge and marks the separation from
            ' the panel before it.
            .Left = 0
        End With
        With Label_TB_PartsList_Sub2
            .Left = Button_RecAdd.Left - 2
            .Width = Button_RecPos_Up.Right - .Left + 2
        End With

        With Panel_TB_PartsList_Sub3
            .Left = Panel_TB_PartsList_Sub2.Right + 3
            .Width = Button_Import.Right + 6
        End With

        With Label_Div_TB_PartsList_Sub3
            .Left = 0
        End With
        With Label_TB_PartsList_Sub3
            .Left = Button_Import.Left - 2
            .Width = Button_Import.Right - .Left + 2
        End With

        With Panel_TB_PartsList_Sub4
            .Left = Panel_TB_PartsList_Sub3.Right + 3
            .Width = Button_AS_Import.Right + 6
        End With

        With Label_Div_TB_PartsList_Sub4
            .Left = 0
        End With

        With Label_TB_PartsList_Sub4
            .Left = Button_AS_Import.Left - 2
            .Width = Button_AS_Import.Right - .Left + 2
        End With

        ' Sub3 and Sub4 already have a position and width from the steps above, even when they are
        ' hidden here. Only their visibility and the Left of the end panel depend on the flags.
        Select Case bASteel_Pro
            Case mbOK
                'Sub3
                Panel_TB_PartsList_Sub3.Visible = True
                'Sub4
                Panel_TB_PartsList_SubEnd.Left = Panel_TB_PartsList_Sub3.Right + 3
                Panel_TB_PartsList_Sub4.Visible = True
                'Sub5
                Panel_TB_PartsList_SubEnd.Left = Panel_TB_PartsList_Sub4.Right + 3
            Case Else
                ' Without bASteel_Pro, Sub4 is always hidden. bSYSALIO_BasicEdition then decides
                ' whether Sub3 stays visible.
                Panel_TB_PartsList_Sub4.Visible = False
                Select Case bSYSALIO_BasicEdition
                    Case mbOK
                        'Sub3
                        Panel_TB_PartsList_Sub3.Visible = False
                        'Sub4
                        Panel_TB_PartsList_SubEnd.Left = Panel_TB_PartsList_Sub2.Right + 3
                    Case Else
                        'Sub3
                        Panel_TB_PartsList_Sub3.Visible = True
                        'Sub4
                        Panel_TB_PartsList_SubEnd.Left = Panel_TB_PartsList_Sub3.Right + 3
                End Select
        End Select

        With Label_Div_TB_PartsList_SubEnd
            .Left = 0
        End With

        '-----------------------------------------------------------

        With Panel_TB_CutList_Sub1
            .Left = 0
            ' The cut list row uses the same spacing rules as the parts list row. It has no flag
            ' checks, so all of its panels are chained in fixed order.
            .Width = Button_Calc.Right + 6
        End With

        With Label_TB_CutList_Sub1
            ' The caption is aligned to Button_NewProject's Left, the same reference the parts
            ' list row uses for its first caption.
            .Left = Button_NewProject.Left - 2
            .Width = Button_Calc.Right - .Left + 2
        End With

        With Panel_TB_CutList_Sub2
            .Left = Panel_TB_CutList_Sub1.Right + 3
            .Width = Button_ViewOrderList.Right + 6
        End With

        With Label_Div_TB_CutList_Sub2
            .Left = 0
        End With
        With Label_TB_CutList_Sub2
            .Left = Button_ViewCutList.Left - 2
            .Width = Button_ViewOrderList.Right - .Left + 2
        End With

        With Panel_TB_CutList_Sub3
            .Left = Panel_TB_CutList_Sub2.Right + 3
            .Width = Button_Copy_CutList.Right + 6
        End With

        With Label_Div_TB_CutList_Sub3
            .Left = 0
        End With
        With Label_TB_CutList_Sub3
            .Left = Button_Print_CutList.Left - 2
            .Width = Button_Copy_CutList.Right - .Left + 2
        End With

        With Panel_TB_CutList_SubEnd
            ' The end panel directly follows Sub3. It gets no width here, so its designer width is
            ' kept.
            .Left = Panel_TB_CutList_Sub3.Right + 3
        End With

        With Label_Div_TB_CutList_SubEnd
            .Left = 0
        End With

        '-----------------------------------------------------------

        Select Case bSYSALIO_BasicEdition
            Case mbOK
                'Alle Zusatzfeatures ausblenden
                Panel_TB_Extras_Sub1.Visible = False
                ' In the basic edition, Sub1 and these three buttons are hidden, and Sub2 becomes
                ' the first group of the row.
                Button_DeltaLCalc.Visible = False
                Button_ValueFinder.Visible = False
                Button_DeflectionCalc.Visible = False

                ' Sub2 now sits at Left 0 with nothing before it, so its divider is hidden.
                Label_Div_TB_Extras_Sub2.Visible = False
                With Panel_TB_Extras_Sub2
                    .Left = 0
                    ' In this branch the width ends at Button_TolCalc rather than
                    ' Button_ValueFinder, so Sub2 only covers the buttons that stay visible.
                    .Width = Button_TolCalc.Right + 6

                End With

                With Label_Div_TB_Extras_Sub2
                    .Left = 0
                End With
                'aus Sub2 wird die 1. kolonne - bleibt sichtbar
                With Label_TB_Extras_Sub2
                    .Left = Button_AreaCalc.Left - 2
                    .Width = Button_TolCalc.Right - .Left + 2
                End With

                ' Sub3 and its caption are hidden, and the end panel follows Sub2 instead.
                Panel_TB_Extras_Sub3.Visible = False
                Label_TB_Extras_Sub3.Visible = False
                With Panel_TB_Extras_SubEnd
                    'Sub3
                    .Left = Panel_TB_Extras_Sub2.Right + 3
                End With

                With Label_Div_TB_Extras_SubEnd
                    .Left = 0
                End With

            Case Else
                With Panel_TB_Extras_Sub1
                    ' Visible is set back to True here, and again for the buttons, divider and
                    ' Sub3 below. This undoes the hiding done by the basic branch if the method
                    ' runs again after the flag changes.
                    .Visible = True
                    .Left = 0
                    .Width = Button_Mat_Editor.Right + 6
                End With

                With Label_TB_Extras_Sub1
                    .Left = Button_General.Left - 2
                    .Width = Button_Mat_Editor.Right - .Left + 2
                End With
                Button_DeltaLCalc.Visible = True
                Button_ValueFinder.Visible = True
                Button_DeflectionCalc.Visible = True
                Label_Div_TB_Extras_Sub2.Visible = True
                With Panel_TB_Extras_Sub2
                    .Left = Panel_TB_Extras_Sub1.Right + 3
                    ' In the full edition, Sub2 is chained after Sub1 and extends to
                    ' Button_ValueFinder, so it covers the extra calculation buttons.
                    .Width = Button_ValueFinder.Right + 6


                End With

                With Label_Div_TB_Extras_Sub2
                    .Left = 0
                End With
                With Label_TB_Extras_Sub2
                    .Left = Button_AreaCalc.Left - 2
                    .Width = Button_ValueFinder.Right - .Left + 2
                End With

                Panel_TB_Extras_Sub3.Visible = True
                Label_TB_Extras_Sub3.Visible = True
                With Panel_TB_Extras_Sub3
                    'Sub3


                    .Left = Panel_TB_Extras_Sub2.Right + 3
                    ' Sub3's width is measured from Button_View_ProfileData, which is used both as
                    ' the first and the last button of its caption.
                    .Width = Button_View_ProfileData.Right + 6

                End With

                With Label_Div_TB_Extras_Sub3
                    .Left = 0
                End With
                With Label_TB_Extras_Sub3
                    .Left = Button_View_ProfileData.Left - 2
                    .Width = Button_View_ProfileData.Right - .Left + 2
                End With


                With Panel_TB_Extras_SubEnd
                    'Sub3
                    .Left = Panel_TB_Extras_Sub3.Right + 3
                End With

                With Label_Div_TB_Extras_SubEnd
                    .Left = 0
                End With
        End Select
        '-----------------------------------------------------------

        Select Case bSYSALIO_BasicEdition
            Case mbOK
                ' In the basic edition, Button_ExchangeRates is hidden, so Sub1 ends at
                ' Button_General and its caption covers only that button.
                Button_ExchangeRates.Visible = False

                With Panel_TB_Settings_Sub1
                    .Left = 0
                    .Width = Button_General.Right + 6
                End With

                With Label_TB_Settings_Sub1
                    .Left = Button_General.Left - 2
                    .Width = Button_General.Right - .Left + 2
                End With

                ' Button_Settings_SFP is hidden, so Sub2 is sized to end at
                ' Button_StandardProperties.
                Button_Settings_SFP.Visible = False

                With Panel_TB_Settings_Sub2
                    .Left = Panel_TB_Settings_Sub1.Right + 3
                    .Width = Button_StandardProperties.Right + 6
                End With

                With Label_Div_TB_Settings_Sub2
                    .Left = 0
                End With
                With Label_TB_Settings_Sub2
                    .Left = Button_StandardProperties.Left - 2
                    .Width = Button_StandardProperties.Right - .Left + 2
                End With

                With Panel_TB_Settings_Sub3
                    .Left = Panel_TB_Settings_Sub2.Right + 3
                    .Width = Button_PropOrderList.Right + 6
                End With

                With Label_Div_TB_Settings_Sub3
                    .Left = 0
                End With
                With Label_TB_Settings_Sub3
                    .Left = Button_PropPartsList.Left - 2
                    .Width = Button_PropOrderList.Right - .Left + 2
                End With


                ' Sub4 is hidden and the end panel follows Sub3. The Sub4 layout values are only
                ' set in the Case Else branch.
                Panel_TB_Settings_Sub4.Visible = False
                With Panel_TB_Settings_SubEnd
                    .Left = Panel_TB_Settings_Sub3.Right + 3
                End With

                With Label_Div_TB_Settings_SubEnd
                    .Left = 0
                End With

            Case Else
                ' In the full edition, the hidden buttons are shown again and each panel's width
                ' ends at the now-visible last button. For example, Sub1 ends at
                ' Button_ExchangeRates instead of Button_General.
                Button_ExchangeRates.Visible = True

                With Panel_TB_Settings_Sub1
                    .Left = 0
                    .Width = Button_ExchangeRates.Right + 6
                End With

                With Label_TB_Settings_Sub1
                    .Left = Button_General.Left - 2
                    .Width = Button_ExchangeRates.Right - .Left + 2
                End With

                Button_Settings_SFP.Visible = True

                With Panel_TB_Settings_Sub2
                    .Left = Panel_TB_Settings_Sub1.Right + 3
                    .Width = Button_Settings_SFP.Right + 6
                End With

                With Label_Div_TB_Settings_Sub2
                    .Left = 0
                End With
                With Label_TB_Settings_Sub2
                    .Left = Button_StandardProperties.Left - 2
                    .Width = Button_Settings_SFP.Right - .Left + 2
                End With

                With Panel_TB_Settings_Sub3
                    .Left = Panel_TB_Settings_Sub2.Right + 3
                    .Width = Button_PropOrderList.Right + 6
                End With

                With Label_Div_TB_Settings_Sub3
                    .Left = 0
                End With
                With Label_TB_Settings_Sub3
                    .Left = Button_PropPartsList.Left - 2
                    .Width = Button_PropOrderList.Right - .Left + 2
                End With

                ' Sub4 is made visible and chained after Sub3, and the end panel then follows
                ' Sub4.
                Panel_TB_Settings_Sub4.Visible = True
                With Panel_TB_Settings_Sub4
                    .Left = Panel_TB_Settings_Sub3.Right + 3
                    .Width = Button_DataStructure.Right + 6
                End With

                With Label_Div_TB_Settings_Sub4
                    .Left = 0
                End With
                With Label_TB_Settings_Sub4
                    .Left = Button_DataStructure.Left - 2
                    .Width = Button_DataStructure.Right - .Left + 2
                End With

                With Panel_TB_Settings_SubEnd
                    .Left = Panel_TB_Settings_Sub4.Right + 3
                End With

                With Label_Div_TB_Settings_SubEnd
                    .Left = 0
                End With

        End Select

        '-----------------------------------------------------------


        With Panel_TB_Help_Sub1
            .Left = 0
            ' The help row uses the same chaining rules as the other rows. Sub3's width depends on
            ' bASteel_Pro, so the panels after it must be placed only after that branch has run.
            .Width = Button_Handbook.Right + 6
        End With

        With Label_TB_Help_Sub1
            .Left = Button_Handbook.Left - 2
            .Width = Button_Handbook.Right - .Left + 2
        End With

        With Panel_TB_Help_Sub2
            .Left = Panel_TB_Help_Sub1.Right + 3
            .Width = Button_Activate.Right + 6
        End With

        With Label_Div_TB_Help_Sub2
            .Left = 0
        End With
        With Label_TB_Help_Sub2
            .Left = Button_SelectEdition.Left - 2
            .Width = Button_Activate.Right - .Left + 2
        End With

        ' Button_SelectEdition is enabled only while bExpired is False. Both outcomes are
        ' assigned, so a later call can re-enable it.
        If (bExpired = False) Then
            Button_SelectEdition.Enabled = True
        Else
            Button_SelectEdition.Enabled = False
        End If


        With Panel_TB_Help_Sub3
            ' Only Sub3's Left is set here. Its width depends on which homepage buttons are
            ' visible and is set in the Select below.
            .Left = Panel_TB_Help_Sub2.Right + 3
        End With

        With Label_Div_TB_Help_Sub3
            .Left = 0
        End With

        With Label_TB_Help_Sub3
            ' The caption's Left is set before the branch, because the Width formulas inside both
            ' branches read .Left.
            .Left = Button_UpdateCheck.Left - 2
        End With

        Select Case bASteel_Pro
            Case mbOK
                ' Button_HP_calnovia takes the slot of Button_HP_lormelin before the panel is
                ' measured from its Right. This way the panel does not keep room for the two
                ' hidden buttons.
                Button_HP_calnovia.Left = Button_HP_lormelin.Left
                Button_HP_calnovia.Visible = True
                Button_HP_lormelin.Visible = False
                Button_Mail_lormelin.Visible = False
                With Panel_TB_Help_Sub3
                    .Width = Button_HP_calnovia.Right + 6
                End With
                With Label_TB_Help_Sub3
                    .Width = Button_HP_calnovia.Right - .Left + 2
                End With
            ' Outside that branch, the panel must span the homepage and mail buttons, so its width
            ' ends at Button_Mail_lormelin.
            Case Else
                Button_HP_calnovia.Visible = False
                Button_HP_lormelin.Visible = True
                Button_Mail_lormelin.Visible = True
                With Panel_TB_Help_Sub3
                    .Width = Button_Mail_lormelin.Right + 6
                End With

                With Label_TB_Help_Sub3
                    .Width = Button_Mail_lormelin.Right - .Left + 2
                End With
        End Select

        With Panel_TB_Help_Sub4
            ' Sub4 is placed from Sub3's Right, which is only final after the Select above. Moving
            ' this step earlier would use a stale width.
            .Left = Panel_TB_Help_Sub3.Right + 3
            .Width = Button_About_SYSALIO.Right + 6
        End With

        With Label_Div_TB_Help_Sub4
            .Left = 0
        End With
        With Label_TB_Help_Sub4
            .Left = Button_Intro.Left - 2
            .Width = Button_About_SYSALIO.Right - .Left + 2
        End With

        With Panel_TB_Help_SubEnd
            ' The help row's end panel follows Sub4. Like the other end panels, it keeps its
            ' designer width.
            .Left = Panel_TB_Help_Sub4.Right + 3
        End With

        With Label_Div_TB_Help_SubEnd
            .Left = 0
        End With


    End Sub

#End Region

End Class
