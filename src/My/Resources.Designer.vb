Option Strict On
Option Explicit On

Namespace My.Resources

    'Die Bilder des Programms (Platzhalter, siehe README), aus My/Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("sysalio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Private Function GetBitmap(ByVal sName As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(sName, Culture), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property ac_drachenviereck() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_drachenviereck")
            End Get
        End Property

        Friend ReadOnly Property ac_drachenviereck_konkav() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_drachenviereck_konkav")
            End Get
        End Property

        Friend ReadOnly Property ac_dreieck1() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_dreieck1")
            End Get
        End Property

        Friend ReadOnly Property ac_dreieck2() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_dreieck2")
            End Get
        End Property

        Friend ReadOnly Property ac_dreieck3() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_dreieck3")
            End Get
        End Property

        Friend ReadOnly Property ac_dreieck4() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_dreieck4")
            End Get
        End Property

        Friend ReadOnly Property ac_ellipse() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_ellipse")
            End Get
        End Property

        Friend ReadOnly Property ac_halbkreis() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_halbkreis")
            End Get
        End Property

        Friend ReadOnly Property ac_hexagon() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_hexagon")
            End Get
        End Property

        Friend ReadOnly Property ac_hexagonring() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_hexagonring")
            End Get
        End Property

        Friend ReadOnly Property ac_hohlkehle() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_hohlkehle")
            End Get
        End Property

        Friend ReadOnly Property ac_kreis() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_kreis")
            End Get
        End Property

        Friend ReadOnly Property ac_kreisabschnitt() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_kreisabschnitt")
            End Get
        End Property

        Friend ReadOnly Property ac_kreisring() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_kreisring")
            End Get
        End Property

        Friend ReadOnly Property ac_kreisringsegment() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_kreisringsegment")
            End Get
        End Property

        Friend ReadOnly Property ac_kreissegment() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_kreissegment")
            End Get
        End Property

        Friend ReadOnly Property ac_pentagon() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_pentagon")
            End Get
        End Property

        Friend ReadOnly Property ac_pentagonring() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_pentagonring")
            End Get
        End Property

        Friend ReadOnly Property ac_polygon() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_polygon")
            End Get
        End Property

        Friend ReadOnly Property ac_polygonring() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_polygonring")
            End Get
        End Property

        Friend ReadOnly Property ac_rechteck() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rechteck")
            End Get
        End Property

        Friend ReadOnly Property ac_rechteck_radien() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rechteck_radien")
            End Get
        End Property

        Friend ReadOnly Property ac_rechteck_rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rechteck_rund")
            End Get
        End Property

        Friend ReadOnly Property ac_rechteck_rund_einseitig() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rechteck_rund_einseitig")
            End Get
        End Property

        Friend ReadOnly Property ac_rechteck_rund_gebogen() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rechteck_rund_gebogen")
            End Get
        End Property

        Friend ReadOnly Property ac_rechteckring() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rechteckring")
            End Get
        End Property

        Friend ReadOnly Property ac_rechteckring_radien() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rechteckring_radien")
            End Get
        End Property

        Friend ReadOnly Property ac_rhomboid() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rhomboid")
            End Get
        End Property

        Friend ReadOnly Property ac_rhombus() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_rhombus")
            End Get
        End Property

        Friend ReadOnly Property ac_trapez() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_trapez")
            End Get
        End Property

        Friend ReadOnly Property ac_viereck_parallel() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ac_viereck_parallel")
            End Get
        End Property

        Friend ReadOnly Property accept_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("accept_16")
            End Get
        End Property

        Friend ReadOnly Property activate_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("activate_16")
            End Get
        End Property

        Friend ReadOnly Property activate_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("activate_32")
            End Get
        End Property

        Friend ReadOnly Property add_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("add_16")
            End Get
        End Property

        Friend ReadOnly Property advanced_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("advanced_16")
            End Get
        End Property

        Friend ReadOnly Property align_center_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("align_center_16")
            End Get
        End Property

        Friend ReadOnly Property align_left_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("align_left_16")
            End Get
        End Property

        Friend ReadOnly Property align_right_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("align_right_16")
            End Get
        End Property

        Friend ReadOnly Property alu_fl() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_fl")
            End Get
        End Property

        Friend ReadOnly Property alu_fl_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_fl_b")
            End Get
        End Property

        Friend ReadOnly Property alu_ls_gleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_ls_gleich")
            End Get
        End Property

        Friend ReadOnly Property alu_ls_ungleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_ls_ungleich")
            End Get
        End Property

        Friend ReadOnly Property alu_rechteck_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_rechteck_rohr")
            End Get
        End Property

        Friend ReadOnly Property alu_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_rohr")
            End Get
        End Property

        Friend ReadOnly Property alu_rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_rund")
            End Get
        End Property

        Friend ReadOnly Property alu_rund_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_rund_b")
            End Get
        End Property

        Friend ReadOnly Property alu_sechskant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_sechskant")
            End Get
        End Property

        Friend ReadOnly Property alu_sechskant_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_sechskant_b")
            End Get
        End Property

        Friend ReadOnly Property alu_t() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_t")
            End Get
        End Property

        Friend ReadOnly Property alu_u() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_u")
            End Get
        End Property

        Friend ReadOnly Property alu_vierkant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_vierkant")
            End Get
        End Property

        Friend ReadOnly Property alu_vierkant_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_vierkant_b")
            End Get
        End Property

        Friend ReadOnly Property alu_vkt_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_vkt_rohr")
            End Get
        End Property

        Friend ReadOnly Property alu_z() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("alu_z")
            End Get
        End Property

        Friend ReadOnly Property areacalc_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("areacalc_32")
            End Get
        End Property

        Friend ReadOnly Property as_import_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("as_import_16")
            End Get
        End Property

        Friend ReadOnly Property as_import_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("as_import_32")
            End Get
        End Property

        Friend ReadOnly Property as_projectdata_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("as_projectdata_16")
            End Get
        End Property

        Friend ReadOnly Property as_projectdata_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("as_projectdata_32")
            End Get
        End Property

        Friend ReadOnly Property autocalc_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("autocalc_16")
            End Get
        End Property

        Friend ReadOnly Property bar_view_rl_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("bar_view_rl_32")
            End Get
        End Property

        Friend ReadOnly Property bendingcalc_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("bendingcalc_32")
            End Get
        End Property

        Friend ReadOnly Property beton() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("beton")
            End Get
        End Property

        Friend ReadOnly Property bg_disabled() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("bg_disabled")
            End Get
        End Property

        Friend ReadOnly Property brass_fl() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_fl")
            End Get
        End Property

        Friend ReadOnly Property brass_ls_gleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_ls_gleich")
            End Get
        End Property

        Friend ReadOnly Property brass_ls_ungleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_ls_ungleich")
            End Get
        End Property

        Friend ReadOnly Property brass_rechteck_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_rechteck_rohr")
            End Get
        End Property

        Friend ReadOnly Property brass_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_rohr")
            End Get
        End Property

        Friend ReadOnly Property brass_rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_rund")
            End Get
        End Property

        Friend ReadOnly Property brass_sechskant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_sechskant")
            End Get
        End Property

        Friend ReadOnly Property brass_t() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_t")
            End Get
        End Property

        Friend ReadOnly Property brass_u() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_u")
            End Get
        End Property

        Friend ReadOnly Property brass_vierkant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_vierkant")
            End Get
        End Property

        Friend ReadOnly Property brass_vkt_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("brass_vkt_rohr")
            End Get
        End Property

        Friend ReadOnly Property calc_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("calc_16")
            End Get
        End Property

        Friend ReadOnly Property calc_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("calc_32")
            End Get
        End Property

        Friend ReadOnly Property calc_autocalc_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("calc_autocalc_16")
            End Get
        End Property

        Friend ReadOnly Property calnovia_56() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("calnovia_56")
            End Get
        End Property

        Friend ReadOnly Property calnovia_home_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("calnovia_home_32")
            End Get
        End Property

        Friend ReadOnly Property calnovia_white_40x34() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("calnovia_white_40x34")
            End Get
        End Property

        Friend ReadOnly Property cancel_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cancel_16")
            End Get
        End Property

        Friend ReadOnly Property clampadd_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("clampadd_16")
            End Get
        End Property

        Friend ReadOnly Property clampadd_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("clampadd_32")
            End Get
        End Property

        Friend ReadOnly Property colwidth_standard_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("colwidth_standard_16")
            End Get
        End Property

        Friend ReadOnly Property colwidth_wide_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("colwidth_wide_16")
            End Get
        End Property

        Friend ReadOnly Property combo_dropdown_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("combo_dropdown_16")
            End Get
        End Property

        Friend ReadOnly Property combo_label_300x22() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("combo_label_300x22")
            End Get
        End Property

        Friend ReadOnly Property combo_label_300x22_f() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("combo_label_300x22_f")
            End Get
        End Property

        Friend ReadOnly Property combo_label_358x22_f() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("combo_label_358x22_f")
            End Get
        End Property

        Friend ReadOnly Property combo_label_400x22() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("combo_label_400x22")
            End Get
        End Property

        Friend ReadOnly Property commercial_kg_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("commercial_kg_16")
            End Get
        End Property

        Friend ReadOnly Property copper_fl() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("copper_fl")
            End Get
        End Property

        Friend ReadOnly Property copper_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("copper_rohr")
            End Get
        End Property

        Friend ReadOnly Property copper_rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("copper_rund")
            End Get
        End Property

        Friend ReadOnly Property copper_vierkant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("copper_vierkant")
            End Get
        End Property

        Friend ReadOnly Property copy_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("copy_16")
            End Get
        End Property

        Friend ReadOnly Property copy_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("copy_32")
            End Get
        End Property

        Friend ReadOnly Property copy_x_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("copy_x_16")
            End Get
        End Property

        Friend ReadOnly Property csv_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("csv_16")
            End Get
        End Property

        Friend ReadOnly Property currency_update_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("currency_update_32")
            End Get
        End Property

        Friend ReadOnly Property cutadd_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutadd_16")
            End Get
        End Property

        Friend ReadOnly Property cutadd_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutadd_32")
            End Get
        End Property

        Friend ReadOnly Property cutlist_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutlist_16")
            End Get
        End Property

        Friend ReadOnly Property cutlist_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutlist_32")
            End Get
        End Property

        Friend ReadOnly Property cutlist_bar_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutlist_bar_32")
            End Get
        End Property

        Friend ReadOnly Property cutlistbar_print_1_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutlistbar_print_1_32")
            End Get
        End Property

        Friend ReadOnly Property cutlistbar_print_2_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutlistbar_print_2_32")
            End Get
        End Property

        Friend ReadOnly Property cutting_loss() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("cutting_loss")
            End Get
        End Property

        Friend ReadOnly Property datastructure_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("datastructure_16")
            End Get
        End Property

        Friend ReadOnly Property datastructure_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("datastructure_32")
            End Get
        End Property

        Friend ReadOnly Property decminus_24() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("decminus_24")
            End Get
        End Property

        Friend ReadOnly Property decplus_24() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("decplus_24")
            End Get
        End Property

        Friend ReadOnly Property deflection_calc_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("deflection_calc_16")
            End Get
        End Property

        Friend ReadOnly Property delete_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("delete_16")
            End Get
        End Property

        Friend ReadOnly Property deltalcalc_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("deltalcalc_32")
            End Get
        End Property

        Friend ReadOnly Property disable_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("disable_16")
            End Get
        End Property

        Friend ReadOnly Property disableadd_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("disableadd_16")
            End Get
        End Property

        Friend ReadOnly Property edition_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("edition_32")
            End Get
        End Property

        Friend ReadOnly Property editor_cprofile_48x32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_cprofile_48x32")
            End Get
        End Property

        Friend ReadOnly Property editor_data_add_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_data_add_16")
            End Get
        End Property

        Friend ReadOnly Property editor_data_addcopy_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_data_addcopy_16")
            End Get
        End Property

        Friend ReadOnly Property editor_data_delete_all_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_data_delete_all_16")
            End Get
        End Property

        Friend ReadOnly Property editor_data_edit_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_data_edit_16")
            End Get
        End Property

        Friend ReadOnly Property editor_data_insert_161() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_data_insert_161")
            End Get
        End Property

        Friend ReadOnly Property editor_data_remove_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_data_remove_16")
            End Get
        End Property

        Friend ReadOnly Property editor_delete_profile_32x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_delete_profile_32x16")
            End Get
        End Property

        Friend ReadOnly Property editor_edit_profile_32x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_edit_profile_32x16")
            End Get
        End Property

        Friend ReadOnly Property editor_material_48x32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_material_48x32")
            End Get
        End Property

        Friend ReadOnly Property editor_new_profile_32x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("editor_new_profile_32x16")
            End Get
        End Property

        Friend ReadOnly Property email_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("email_16")
            End Get
        End Property

        Friend ReadOnly Property email_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("email_32")
            End Get
        End Property

        Friend ReadOnly Property empty_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("empty_16")
            End Get
        End Property

        Friend ReadOnly Property endadd_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("endadd_16")
            End Get
        End Property

        Friend ReadOnly Property endadd_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("endadd_32")
            End Get
        End Property

        Friend ReadOnly Property equate_16x44() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("equate_16x44")
            End Get
        End Property

        Friend ReadOnly Property equate_l_r_16x44() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("equate_l_r_16x44")
            End Get
        End Property

        Friend ReadOnly Property equate_r_d_32x16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("equate_r_d_32x16")
            End Get
        End Property

        Friend ReadOnly Property equate_r_l_16x44() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("equate_r_l_16x44")
            End Get
        End Property

        Friend ReadOnly Property euro_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("euro_16")
            End Get
        End Property

        Friend ReadOnly Property exit_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("exit_16")
            End Get
        End Property

        Friend ReadOnly Property export_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("export_16")
            End Get
        End Property

        Friend ReadOnly Property export_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("export_32")
            End Get
        End Property

        Friend ReadOnly Property extra_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("extra_16")
            End Get
        End Property

        Friend ReadOnly Property fav_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("fav_16")
            End Get
        End Property

        Friend ReadOnly Property favadd_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("favadd_16")
            End Get
        End Property

        Friend ReadOnly Property flachrund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("flachrund")
            End Get
        End Property

        Friend ReadOnly Property global_value_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("global_value_16")
            End Get
        End Property

        Friend ReadOnly Property go_down_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("go_down_16")
            End Get
        End Property

        Friend ReadOnly Property go_up_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("go_up_16")
            End Get
        End Property

        Friend ReadOnly Property halbrund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("halbrund")
            End Get
        End Property

        Friend ReadOnly Property help_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("help_16")
            End Get
        End Property

        Friend ReadOnly Property helpfile_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("helpfile_32")
            End Get
        End Property

        Friend ReadOnly Property hpq_kalt() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("hpq_kalt")
            End Get
        End Property

        Friend ReadOnly Property hpq_warm() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("hpq_warm")
            End Get
        End Property

        Friend ReadOnly Property hpr_kalt() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("hpr_kalt")
            End Get
        End Property

        Friend ReadOnly Property hpr_warm() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("hpr_warm")
            End Get
        End Property

        Friend ReadOnly Property hprohr_kalt() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("hprohr_kalt")
            End Get
        End Property

        Friend ReadOnly Property hprohr_warm() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("hprohr_warm")
            End Get
        End Property

        Friend ReadOnly Property imp_assigments_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("imp_assigments_16")
            End Get
        End Property

        Friend ReadOnly Property imp_assignments_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("imp_assignments_32")
            End Get
        End Property

        Friend ReadOnly Property imp_new_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("imp_new_16")
            End Get
        End Property

        Friend ReadOnly Property imp_open_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("imp_open_16")
            End Get
        End Property

        Friend ReadOnly Property imp_save_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("imp_save_16")
            End Get
        End Property

        Friend ReadOnly Property imp_saveas_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("imp_saveas_16")
            End Get
        End Property

        Friend ReadOnly Property import_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("import_16")
            End Get
        End Property

        Friend ReadOnly Property import_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("import_32")
            End Get
        End Property

        Friend ReadOnly Property info_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("info_16")
            End Get
        End Property

        Friend ReadOnly Property info_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("info_32")
            End Get
        End Property

        Friend ReadOnly Property info_sfp_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("info_sfp_32")
            End Get
        End Property

        Friend ReadOnly Property input_200x22() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_200x22")
            End Get
        End Property

        Friend ReadOnly Property input_200x22_f() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_200x22_f")
            End Get
        End Property

        Friend ReadOnly Property input_2x_305x47() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_2x_305x47")
            End Get
        End Property

        Friend ReadOnly Property input_2x_400x47() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_2x_400x47")
            End Get
        End Property

        Friend ReadOnly Property input_2x_500x47() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_2x_500x47")
            End Get
        End Property

        Friend ReadOnly Property input_305x22() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_305x22")
            End Get
        End Property

        Friend ReadOnly Property input_3x_305x72() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_3x_305x72")
            End Get
        End Property

        Friend ReadOnly Property input_400x22() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_400x22")
            End Get
        End Property

        Friend ReadOnly Property input_442x22_f() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_442x22_f")
            End Get
        End Property

        Friend ReadOnly Property input_500x22() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_500x22")
            End Get
        End Property

        Friend ReadOnly Property input_500x22_f() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_500x22_f")
            End Get
        End Property

        Friend ReadOnly Property input_604x22() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("input_604x22")
            End Get
        End Property

        Friend ReadOnly Property intro_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("intro_32")
            End Get
        End Property

        Friend ReadOnly Property intro_sysalio() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("intro_sysalio")
            End Get
        End Property

        Friend ReadOnly Property ipbi_hea() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("ipbi_hea")
            End Get
        End Property

        Friend ReadOnly Property kranschiene() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("kranschiene")
            End Get
        End Property

        Friend ReadOnly Property licensefile_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("licensefile_16")
            End Get
        End Property

        Friend ReadOnly Property lormelin_56() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("lormelin_56")
            End Get
        End Property

        Friend ReadOnly Property lormelin_home_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("lormelin_home_32")
            End Get
        End Property

        Friend ReadOnly Property lormelin_white_40x29() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("lormelin_white_40x29")
            End Get
        End Property

        Friend ReadOnly Property masscalc_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("masscalc_16")
            End Get
        End Property

        Friend ReadOnly Property mat_standard_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("mat_standard_16")
            End Get
        End Property

        Friend ReadOnly Property mat_user_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("mat_user_16")
            End Get
        End Property

        Friend ReadOnly Property move_back_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("move_back_16")
            End Get
        End Property

        Friend ReadOnly Property move_next_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("move_next_16")
            End Get
        End Property

        Friend ReadOnly Property new_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("new_32")
            End Get
        End Property

        Friend ReadOnly Property new_window_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("new_window_16")
            End Get
        End Property

        Friend ReadOnly Property notepad_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("notepad_16")
            End Get
        End Property

        Friend ReadOnly Property offcut_list_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("offcut_list_32")
            End Get
        End Property

        Friend ReadOnly Property open_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("open_16")
            End Get
        End Property

        Friend ReadOnly Property open_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("open_32")
            End Get
        End Property

        Friend ReadOnly Property orderassistant_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("orderassistant_32")
            End Get
        End Property

        Friend ReadOnly Property orderassistent_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("orderassistent_16")
            End Get
        End Property

        Friend ReadOnly Property orderform_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("orderform_16")
            End Get
        End Property

        Friend ReadOnly Property orderlist_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("orderlist_32")
            End Get
        End Property

        Friend ReadOnly Property partslist_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("partslist_16")
            End Get
        End Property

        Friend ReadOnly Property paste_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("paste_16")
            End Get
        End Property

        Friend ReadOnly Property pdf_24() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("pdf_24")
            End Get
        End Property

        Friend ReadOnly Property pl_alu() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("pl_alu")
            End Get
        End Property

        Friend ReadOnly Property pl_brass() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("pl_brass")
            End Get
        End Property

        Friend ReadOnly Property pl_stainless() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("pl_stainless")
            End Get
        End Property

        Friend ReadOnly Property pl_steel() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("pl_steel")
            End Get
        End Property

        Friend ReadOnly Property pl_user() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("pl_user")
            End Get
        End Property

        Friend ReadOnly Property printer_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("printer_16")
            End Get
        End Property

        Friend ReadOnly Property printer_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("printer_32")
            End Get
        End Property

        Friend ReadOnly Property printer_x_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("printer_x_16")
            End Get
        End Property

        Friend ReadOnly Property printpreview_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("printpreview_32")
            End Get
        End Property

        Friend ReadOnly Property projectdescr_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("projectdescr_16")
            End Get
        End Property

        Friend ReadOnly Property projectdescr_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("projectdescr_32")
            End Get
        End Property

        Friend ReadOnly Property prop_cutlist_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_cutlist_32")
            End Get
        End Property

        Friend ReadOnly Property prop_mat_tab_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_mat_tab_16")
            End Get
        End Property

        Friend ReadOnly Property prop_mat_tab_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_mat_tab_32")
            End Get
        End Property

        Friend ReadOnly Property prop_offcut_list_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_offcut_list_32")
            End Get
        End Property

        Friend ReadOnly Property prop_orderlist_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_orderlist_32")
            End Get
        End Property

        Friend ReadOnly Property prop_partslist_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_partslist_32")
            End Get
        End Property

        Friend ReadOnly Property prop_standard_bar_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_standard_bar_16")
            End Get
        End Property

        Friend ReadOnly Property prop_standard_bar_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_standard_bar_32")
            End Get
        End Property

        Friend ReadOnly Property prop_steel_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_steel_16")
            End Get
        End Property

        Friend ReadOnly Property prop_steel_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("prop_steel_32")
            End Get
        End Property

        Friend ReadOnly Property properties_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("properties_16")
            End Get
        End Property

        Friend ReadOnly Property rec_add_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rec_add_32")
            End Get
        End Property

        Friend ReadOnly Property rec_copy_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rec_copy_32")
            End Get
        End Property

        Friend ReadOnly Property rec_del_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rec_del_32")
            End Get
        End Property

        Friend ReadOnly Property rec_edit_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rec_edit_32")
            End Get
        End Property

        Friend ReadOnly Property rec_pos_down_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rec_pos_down_16")
            End Get
        End Property

        Friend ReadOnly Property rec_pos_up_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rec_pos_up_16")
            End Get
        End Property

        Friend ReadOnly Property red_brass_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("red_brass_rohr")
            End Get
        End Property

        Friend ReadOnly Property red_brass_rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("red_brass_rund")
            End Get
        End Property

        Friend ReadOnly Property refresh_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("refresh_16")
            End Get
        End Property

        Friend ReadOnly Property remove_flag_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("remove_flag_16")
            End Get
        End Property

        Friend ReadOnly Property reset_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("reset_16")
            End Get
        End Property

        Friend ReadOnly Property rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rohr")
            End Get
        End Property

        Friend ReadOnly Property rohr_tol() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rohr_tol")
            End Get
        End Property

        Friend ReadOnly Property rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("rund")
            End Get
        End Property

        Friend ReadOnly Property save_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("save_16")
            End Get
        End Property

        Friend ReadOnly Property save_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("save_32")
            End Get
        End Property

        Friend ReadOnly Property saveas_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("saveas_16")
            End Get
        End Property

        Friend ReadOnly Property select_sfp_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("select_sfp_16")
            End Get
        End Property

        Friend ReadOnly Property settings2_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("settings2_16")
            End Get
        End Property

        Friend ReadOnly Property settings_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("settings_32")
            End Get
        End Property

        Friend ReadOnly Property settings_sfp_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("settings_sfp_32")
            End Get
        End Property

        Friend ReadOnly Property short_designation_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("short_designation_16")
            End Get
        End Property

        Friend ReadOnly Property short_designation_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("short_designation_32")
            End Get
        End Property

        Friend ReadOnly Property simple_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("simple_16")
            End Get
        End Property

        Friend ReadOnly Property st_band() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_band")
            End Get
        End Property

        Friend ReadOnly Property st_bfl() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_bfl")
            End Get
        End Property

        Friend ReadOnly Property st_fl() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_fl")
            End Get
        End Property

        Friend ReadOnly Property st_fl_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_fl_b")
            End Get
        End Property

        Friend ReadOnly Property st_hohlellipse() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_hohlellipse")
            End Get
        End Property

        Friend ReadOnly Property st_ipb_heb() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_ipb_heb")
            End Get
        End Property

        Friend ReadOnly Property st_ipbi_hea() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_ipbi_hea")
            End Get
        End Property

        Friend ReadOnly Property st_ipbv_hem() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_ipbv_hem")
            End Get
        End Property

        Friend ReadOnly Property st_ipe() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_ipe")
            End Get
        End Property

        Friend ReadOnly Property st_ipn() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_ipn")
            End Get
        End Property

        Friend ReadOnly Property st_l_gleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_l_gleich")
            End Get
        End Property

        Friend ReadOnly Property st_l_ungleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_l_ungleich")
            End Get
        End Property

        Friend ReadOnly Property st_ls_gleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_ls_gleich")
            End Get
        End Property

        Friend ReadOnly Property st_ls_ungleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_ls_ungleich")
            End Get
        End Property

        Friend ReadOnly Property st_rechteck_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_rechteck_rohr")
            End Get
        End Property

        Friend ReadOnly Property st_rund_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_rund_b")
            End Get
        End Property

        Friend ReadOnly Property st_sechskant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_sechskant")
            End Get
        End Property

        Friend ReadOnly Property st_sechskant_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_sechskant_b")
            End Get
        End Property

        Friend ReadOnly Property st_t() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_t")
            End Get
        End Property

        Friend ReadOnly Property st_tps() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_tps")
            End Get
        End Property

        Friend ReadOnly Property st_upe() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_upe")
            End Get
        End Property

        Friend ReadOnly Property st_upn() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_upn")
            End Get
        End Property

        Friend ReadOnly Property st_vierkant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_vierkant")
            End Get
        End Property

        Friend ReadOnly Property st_vierkant_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_vierkant_b")
            End Get
        End Property

        Friend ReadOnly Property st_vkt_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_vkt_rohr")
            End Get
        End Property

        Friend ReadOnly Property st_z() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("st_z")
            End Get
        End Property

        Friend ReadOnly Property standard_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("standard_32")
            End Get
        End Property

        Friend ReadOnly Property sysalio_48() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("sysalio_48")
            End Get
        End Property

        Friend ReadOnly Property table_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("table_16")
            End Get
        End Property

        Friend ReadOnly Property technical_calc_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("technical_calc_32")
            End Get
        End Property

        Friend ReadOnly Property titan_rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("titan_rund")
            End Get
        End Property

        Friend ReadOnly Property tol_minus_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("tol_minus_16")
            End Get
        End Property

        Friend ReadOnly Property tol_plus_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("tol_plus_16")
            End Get
        End Property

        Friend ReadOnly Property tol_plusminus_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("tol_plusminus_16")
            End Get
        End Property

        Friend ReadOnly Property tolcalc_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("tolcalc_32")
            End Get
        End Property

        Friend ReadOnly Property tolcalc_a_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("tolcalc_a_32")
            End Get
        End Property

        Friend ReadOnly Property tolcalc_l_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("tolcalc_l_32")
            End Get
        End Property

        Friend ReadOnly Property tolcalc_rf_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("tolcalc_rf_32")
            End Get
        End Property

        Friend ReadOnly Property trafficlight_green() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("trafficlight_green")
            End Get
        End Property

        Friend ReadOnly Property trafficlight_red() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("trafficlight_red")
            End Get
        End Property

        Friend ReadOnly Property trafficlight_yellow_1() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("trafficlight_yellow_1")
            End Get
        End Property

        Friend ReadOnly Property trafficlight_yellow_2() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("trafficlight_yellow_2")
            End Get
        End Property

        Friend ReadOnly Property update_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("update_16")
            End Get
        End Property

        Friend ReadOnly Property update_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("update_32")
            End Get
        End Property

        Friend ReadOnly Property upgrade_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("upgrade_16")
            End Get
        End Property

        Friend ReadOnly Property va_fl() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_fl")
            End Get
        End Property

        Friend ReadOnly Property va_fl_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_fl_b")
            End Get
        End Property

        Friend ReadOnly Property va_flachrund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_flachrund")
            End Get
        End Property

        Friend ReadOnly Property va_halbrund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_halbrund")
            End Get
        End Property

        Friend ReadOnly Property va_ipe_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_ipe_laser")
            End Get
        End Property

        Friend ReadOnly Property va_ipn() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_ipn")
            End Get
        End Property

        Friend ReadOnly Property va_ipn_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_ipn_laser")
            End Get
        End Property

        Friend ReadOnly Property va_keil() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_keil")
            End Get
        End Property

        Friend ReadOnly Property va_l_gleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_l_gleich")
            End Get
        End Property

        Friend ReadOnly Property va_l_ungleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_l_ungleich")
            End Get
        End Property

        Friend ReadOnly Property va_ls_gleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_ls_gleich")
            End Get
        End Property

        Friend ReadOnly Property va_ls_gleich_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_ls_gleich_laser")
            End Get
        End Property

        Friend ReadOnly Property va_ls_ungleich() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_ls_ungleich")
            End Get
        End Property

        Friend ReadOnly Property va_ls_ungleich_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_ls_ungleich_laser")
            End Get
        End Property

        Friend ReadOnly Property va_rechteck_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_rechteck_rohr")
            End Get
        End Property

        Friend ReadOnly Property va_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_rohr")
            End Get
        End Property

        Friend ReadOnly Property va_rohr_hs() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_rohr_hs")
            End Get
        End Property

        Friend ReadOnly Property va_rund() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_rund")
            End Get
        End Property

        Friend ReadOnly Property va_rund_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_rund_b")
            End Get
        End Property

        Friend ReadOnly Property va_sechskant_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_sechskant_b")
            End Get
        End Property

        Friend ReadOnly Property va_t_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_t_laser")
            End Get
        End Property

        Friend ReadOnly Property va_tb_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_tb_laser")
            End Get
        End Property

        Friend ReadOnly Property va_upa() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_upa")
            End Get
        End Property

        Friend ReadOnly Property va_upa_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_upa_laser")
            End Get
        End Property

        Friend ReadOnly Property va_upe_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_upe_laser")
            End Get
        End Property

        Friend ReadOnly Property va_upfc_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_upfc_laser")
            End Get
        End Property

        Friend ReadOnly Property va_upn() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_upn")
            End Get
        End Property

        Friend ReadOnly Property va_upn_laser() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_upn_laser")
            End Get
        End Property

        Friend ReadOnly Property va_vierkant() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_vierkant")
            End Get
        End Property

        Friend ReadOnly Property va_vierkant_b() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_vierkant_b")
            End Get
        End Property

        Friend ReadOnly Property va_vkt_rohr() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("va_vkt_rohr")
            End Get
        End Property

        Friend ReadOnly Property valuefinder_32() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("valuefinder_32")
            End Get
        End Property

        Friend ReadOnly Property warning_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("warning_16")
            End Get
        End Property

        Friend ReadOnly Property wend_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("wend_16")
            End Get
        End Property

        Friend ReadOnly Property wexpand_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("wexpand_16")
            End Get
        End Property

        Friend ReadOnly Property wmax_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("wmax_16")
            End Get
        End Property

        Friend ReadOnly Property wmin_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("wmin_16")
            End Get
        End Property

        Friend ReadOnly Property wpos_16() As Global.System.Drawing.Bitmap
            Get
                Return GetBitmap("wpos_16")
            End Get
        End Property
    End Module
End Namespace
