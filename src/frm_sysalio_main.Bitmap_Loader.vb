Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the shape picture table P_Bitmap from embedded resources and the miter-cut picture
    ''' table G_Bitmap from PNG files next to the program. Each table is loaded in its own Try
    ''' block, so a failure in the first does not stop the second. Inside one block, the first
    ''' exception skips every assignment after it. Slots already filled keep their pictures, and the
    ''' rest stay as they were before the call. The routine returns normally after the warning, so
    ''' callers get partly filled tables.
    ''' </summary>
    Private Sub Bitmap_Loader()
        ' These two are read before either Try block. They are set even when every resource or
        ' file load below fails.
        EmptyBitmap = picEmpty.Image
        ' Both fields are read outside any Try block, so if picEmpty or picPDF were Nothing, the
        ' NullReferenceException would go to the caller and neither table below would be filled.
        ' The form's controls therefore have to exist before this routine runs. An Image property
        ' that is Nothing raises no error and is stored as Nothing.
        PDF_Bitmap = picPDF.Image
        ' P_Bitmap slot numbers are grouped by the resource name prefix: st_ and va_ and the
        ' unprefixed names in 0 to 71, alu_ in 81 to 96, then brass_, copper_, titan_ and
        ' red_brass_ from 121 to 138. Slots 72 to 80 and 97 to 120 are not assigned here. Any code
        ' that maps a selection to a slot must keep these exact numbers.
        Try
            ' Slot 0 is the first assignment in this block. A failure here leaves the whole table,
            ' including slot 201, unfilled.
            P_Bitmap(0) = My.Resources.standard_32
            ' Slot 0 holds standard_32, and the six hpq, hpr and hprohr entries fill 1 to 6. Any
            ' new entry placed before slot 7 would shift every later number in the table.
            P_Bitmap(1) = My.Resources.hpq_warm
            P_Bitmap(2) = My.Resources.hpr_warm
            P_Bitmap(3) = My.Resources.hprohr_warm
            ' The three names repeat in the same order, first as _warm at 1 to 3 and then as _kalt
            ' at 4 to 6. So within these six slots, the _kalt slot is always the _warm slot plus
            ' 3: hpr_warm is at 2 and hpr_kalt at 5.
            P_Bitmap(4) = My.Resources.hpq_kalt
            P_Bitmap(5) = My.Resources.hpr_kalt
            P_Bitmap(6) = My.Resources.hprohr_kalt
            ' The st_ run begins at 7, but unprefixed names break it. kranschiene sits at 16, and
            ' rund through rohr_tol plus beton fill 26 to 32 before st_ resumes at 33.
            P_Bitmap(7) = My.Resources.st_upn
            P_Bitmap(8) = My.Resources.st_upe
            P_Bitmap(9) = My.Resources.st_ipn
            P_Bitmap(10) = My.Resources.st_ipb_heb
            P_Bitmap(11) = My.Resources.st_ipbi_hea
            P_Bitmap(12) = My.Resources.st_ipbv_hem
            P_Bitmap(13) = My.Resources.st_ipe
            P_Bitmap(14) = My.Resources.st_t
            P_Bitmap(15) = My.Resources.st_z
            ' kranschiene is the only unprefixed name inside the first st_ stretch. The st_l and
            ' st_ls entries that follow take 17 to 20.
            P_Bitmap(16) = My.Resources.kranschiene
            P_Bitmap(17) = My.Resources.st_l_gleich
            ' The four angle entries at 17 to 20 run in the order l_gleich, l_ungleich, ls_gleich,
            ' ls_ungleich. The va_ group repeats that order at 53 to 56, while alu_ and brass_
            ' carry only the ls_ pair.
            P_Bitmap(18) = My.Resources.st_l_ungleich
            P_Bitmap(19) = My.Resources.st_ls_gleich
            P_Bitmap(20) = My.Resources.st_ls_ungleich
            ' st_fl at 21 and st_bfl at 22 are separate resources. st_bfl is also a different name
            ' from st_fl_b at 33, so the three map to three distinct slots.
            P_Bitmap(21) = My.Resources.st_fl
            P_Bitmap(22) = My.Resources.st_bfl
            P_Bitmap(23) = My.Resources.st_vierkant
            P_Bitmap(24) = My.Resources.st_band
            P_Bitmap(25) = My.Resources.st_sechskant
            ' The plain names rund, halbrund, flachrund and rohr at 26 to 29 carry no material
            ' prefix. Later, va_ has its own halbrund at 51 and flachrund at 52, while alu_,
            ' brass_ and copper_ have no entries with these two names.
            P_Bitmap(26) = My.Resources.rund
            P_Bitmap(27) = My.Resources.halbrund
            P_Bitmap(28) = My.Resources.flachrund
            P_Bitmap(29) = My.Resources.rohr
            ' Slots 29 and 30 both take the rohr resource, so these two entries show the same
            ' picture.
            P_Bitmap(30) = My.Resources.rohr
            ' rohr_tol at 31 and beton at 32 close the unprefixed stretch. Neither name reappears
            ' with a material prefix anywhere in this table.
            P_Bitmap(31) = My.Resources.rohr_tol
            P_Bitmap(32) = My.Resources.beton
            ' Slots 33 to 36 are the _b variants of st_fl, st_vierkant, st_sechskant and st_rund.
            ' The plain st_fl, st_vierkant and st_sechskant sit at 21, 23 and 25. No plain st_rund
            ' is loaded; the unprefixed rund at 26 is the nearest entry.
            P_Bitmap(33) = My.Resources.st_fl_b
            P_Bitmap(34) = My.Resources.st_vierkant_b
            P_Bitmap(35) = My.Resources.st_sechskant_b
            P_Bitmap(36) = My.Resources.st_rund_b
            ' st_vkt_rohr and st_rechteck_rohr at 37 and 38 have matching names at 49 and 50 for
            ' va_, 89 and 90 for alu_, and 127 and 128 for brass_. The offset between groups
            ' differs each time, so one group's slot cannot be computed from another's by a fixed
            ' distance.
            P_Bitmap(37) = My.Resources.st_vkt_rohr
            P_Bitmap(38) = My.Resources.st_rechteck_rohr
            P_Bitmap(39) = My.Resources.st_tps
            P_Bitmap(40) = My.Resources.st_hohlellipse
            ' The va_ group starts at 41, right after st_hohlellipse at 40, and runs without a gap
            ' to 71. Its plain and _b entries alternate for fl, rund and vierkant at 41 to 46.
            ' va_sechskant appears only as _b, at 47.
            P_Bitmap(41) = My.Resources.va_fl
            P_Bitmap(42) = My.Resources.va_fl_b
            P_Bitmap(43) = My.Resources.va_rund
            P_Bitmap(44) = My.Resources.va_rund_b
            P_Bitmap(45) = My.Resources.va_vierkant
            P_Bitmap(46) = My.Resources.va_vierkant_b
            P_Bitmap(47) = My.Resources.va_sechskant_b
            P_Bitmap(48) = My.Resources.va_upn
            P_Bitmap(49) = My.Resources.va_vkt_rohr
            P_Bitmap(50) = My.Resources.va_rechteck_rohr
            P_Bitmap(51) = My.Resources.va_halbrund
            P_Bitmap(52) = My.Resources.va_flachrund
            P_Bitmap(53) = My.Resources.va_l_gleich
            P_Bitmap(54) = My.Resources.va_l_ungleich
            P_Bitmap(55) = My.Resources.va_ls_gleich
            P_Bitmap(56) = My.Resources.va_ls_ungleich
            ' va_rohr_hs at 57 and va_rohr at 58 are two separate resources. The va_ material
            ' therefore has two tube pictures, unlike st_, which uses the unprefixed rohr.
            P_Bitmap(57) = My.Resources.va_rohr_hs
            P_Bitmap(58) = My.Resources.va_rohr
            ' The _laser entries are not contiguous. 59 to 66 are all _laser, 67 and 68 are va_ipn
            ' and va_upa without the suffix, and the laser names resume at 69 and 71 with va_keil
            ' at 70 between them. The plain-to-laser distance varies: va_upn is at 48 and
            ' va_upn_laser at 64, 16 higher, while va_ipn_laser at 66 is one below va_ipn at 67.
            P_Bitmap(59) = My.Resources.va_tb_laser
            P_Bitmap(60) = My.Resources.va_t_laser
            P_Bitmap(61) = My.Resources.va_ls_gleich_laser
            P_Bitmap(62) = My.Resources.va_ls_ungleich_laser
            P_Bitmap(63) = My.Resources.va_upe_laser
            P_Bitmap(64) = My.Resources.va_upn_laser
            P_Bitmap(65) = My.Resources.va_ipe_laser
            P_Bitmap(66) = My.Resources.va_ipn_laser
            P_Bitmap(67) = My.Resources.va_ipn
            P_Bitmap(68) = My.Resources.va_upa
            P_Bitmap(69) = My.Resources.va_upa_laser
            P_Bitmap(70) = My.Resources.va_keil
            ' va_upfc_laser has no plain va_upfc partner in the table. Slot 71 is the highest
            ' index in the first run.
            P_Bitmap(71) = My.Resources.va_upfc_laser
            ' The alu_ group starts at 81, not 72, so the numbers in between stay unassigned.
            P_Bitmap(81) = My.Resources.alu_fl
            ' Slots 81 to 88 pair each alu_ shape with its _b variant, plain first: fl at 81/82,
            ' vierkant at 83/84, sechskant at 85/86 and rund at 87/88. In this range the plain
            ' entry is always the odd slot and its _b partner the following even one.
            P_Bitmap(82) = My.Resources.alu_fl_b
            P_Bitmap(83) = My.Resources.alu_vierkant
            P_Bitmap(84) = My.Resources.alu_vierkant_b
            P_Bitmap(85) = My.Resources.alu_sechskant
            P_Bitmap(86) = My.Resources.alu_sechskant_b
            P_Bitmap(87) = My.Resources.alu_rund
            P_Bitmap(88) = My.Resources.alu_rund_b
            P_Bitmap(89) = My.Resources.alu_vkt_rohr
            P_Bitmap(90) = My.Resources.alu_rechteck_rohr
            ' alu_ls_gleich and alu_ls_ungleich at 91 and 92 have no plain l_ counterparts in the
            ' alu_ group, unlike st_ at 17 and 18 and va_ at 53 and 54.
            P_Bitmap(91) = My.Resources.alu_ls_gleich
            P_Bitmap(92) = My.Resources.alu_ls_ungleich
            P_Bitmap(93) = My.Resources.alu_u
            ' alu_u, alu_t and alu_z take 93 to 95. The names st_t at 14 and st_z at 15 also
            ' exist, but no va_z is loaded, so not every alu_ shape has a va_ partner.
            P_Bitmap(94) = My.Resources.alu_t
            P_Bitmap(95) = My.Resources.alu_z
            ' alu_rohr at 96 is the last alu_ entry and the group's only round tube. The table
            ' jumps from here straight to 121.
            P_Bitmap(96) = My.Resources.alu_rohr
            ' The brass_ group starts at 121. This leaves 97 to 120 unassigned between the alu_
            ' and brass_ groups.
            P_Bitmap(121) = My.Resources.brass_fl
            ' brass_ loads no _b variants. Its plain shapes take consecutive slots from 121: fl,
            ' vierkant, sechskant, rund and then rohr at 125.
            P_Bitmap(122) = My.Resources.brass_vierkant
            P_Bitmap(123) = My.Resources.brass_sechskant
            P_Bitmap(124) = My.Resources.brass_rund
            P_Bitmap(125) = My.Resources.brass_rohr
            ' brass_ puts its rohr at 125, before brass_u and the vkt_rohr and rechteck_rohr
            ' entries, while alu_ places alu_rohr last at 96. Shapes therefore do not sit at the
            ' same relative position in each group.
            P_Bitmap(126) = My.Resources.brass_u
            P_Bitmap(127) = My.Resources.brass_vkt_rohr
            P_Bitmap(128) = My.Resources.brass_rechteck_rohr
            P_Bitmap(129) = My.Resources.brass_ls_gleich
            P_Bitmap(130) = My.Resources.brass_ls_ungleich
            P_Bitmap(131) = My.Resources.brass_t

            ' Copper follows brass directly at 132 with no gap, so adding a brass picture means
            ' renumbering everything after it.
            P_Bitmap(132) = My.Resources.copper_fl
            ' copper_ uses four slots, 132 to 135, in the order fl, vierkant, rund, rohr. Because
            ' it has no sechskant, copper_rund is only the third entry of its group, while
            ' brass_rund is the fourth.
            P_Bitmap(133) = My.Resources.copper_vierkant
            P_Bitmap(134) = My.Resources.copper_rund
            P_Bitmap(135) = My.Resources.copper_rohr

            ' Only one titan_ picture exists, at slot 136.
            P_Bitmap(136) = My.Resources.titan_rund

            ' Red brass continues the same run at 137 and 138, the highest slot this block fills
            ' before the call below.
            P_Bitmap(137) = My.Resources.red_brass_rund
            ' red_brass_rohr at 138 ends the contiguous 121 to 138 run. Any material added after
            ' it has to stay clear of 201, which this block sets to empty_16 after Bitmap_Loader_C
            ' returns.
            P_Bitmap(138) = My.Resources.red_brass_rohr

            ' Bitmap_Loader_C runs inside this same Try. An exception from it is caught by the
            ' handler below, and then slot 201 is not assigned.
            Bitmap_Loader_C()

            ' Slot 201 is written last, so it is set only when every earlier assignment and
            ' Bitmap_Loader_C succeeded. The P_Bitmap array must reach at least index 201, or this
            ' line throws into the handler.
            P_Bitmap(201) = My.Resources.empty_16

        Catch ex As Exception
            ' Any exception in the block above ends up here, whatever its cause, and shows this
            ' one warning with sLX_MSG(60, 2) as the text and sLX_MSG(60, 1) as the title.
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sLX_MSG(60, 1))
        End Try

        ' Miter-cut pictures come from files, not embedded resources. The slot number equals the
        ' three-digit file name, zero-padded: slot 20 loads 020.png, and slot 278 loads 278.png. A
        ' missing or unreadable file throws on its line, and every later slot in this block stays
        ' unassigned.
        Try

            ' The path is built from Application.StartupPath, so the gfx\miter_cut folder must sit
            ' beside the executable, not in the working directory. A Bitmap created from a file
            ' path keeps that file open while the object lives, so these PNGs cannot be replaced
            ' or deleted while the program runs. The local Bitmap_N variables only hold each
            ' picture until it is stored in the table.
            Dim Bitmap_0 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\000.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' G_Bitmap(0) is set right after its Bitmap is built, so a slot receives a picture
            ' only once its file has loaded. A failing constructor leaves that slot and every
            ' later one unchanged. The Catch below accepts any exception type, so a missing file,
            ' an unreadable image and an index beyond G_Bitmap's bounds all end in the same
            ' warning.
            G_Bitmap(0) = Bitmap_0
            Dim Bitmap_1 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\001.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' Each path is the startup folder plus a fixed relative part. Replace swaps every
            ' backslash in the whole string, including any inside StartupPath, for the platform
            ' separator. Where that separator is already a backslash the string is unchanged;
            ' where it is a slash, a startup folder of /opt/app gives
            ' /opt/app/gfx/miter_cut/001.png.
            G_Bitmap(1) = Bitmap_1
            Dim Bitmap_2 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\002.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(2) = Bitmap_2
            Dim Bitmap_3 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\003.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(3) = Bitmap_3
            Dim Bitmap_4 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\004.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' The first group holds five pictures, 000 to 004. Slot 4 is the last one filled
            ' before the jump to 20.
            G_Bitmap(4) = Bitmap_4
            ' Slots 5 to 19 are skipped. The numbering runs in groups that start at multiples of
            ' ten, and each group uses only as many slots as it has pictures.
            Dim Bitmap_20 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\020.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' The 20 group runs on through 35, past the next multiple of ten, so 30 to 35 belong
            ' to it rather than to a separate 30 group. It holds 16 pictures, and the following
            ' group starts at 40.
            G_Bitmap(20) = Bitmap_20
            Dim Bitmap_21 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\021.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' Each Bitmap_N local is declared once in this Try scope. A new slot needs a new,
            ' unused local name, because a second Dim with the same name in one block does not
            ' compile.
            G_Bitmap(21) = Bitmap_21
            Dim Bitmap_22 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\022.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(22) = Bitmap_22
            Dim Bitmap_23 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\023.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(23) = Bitmap_23
            Dim Bitmap_24 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\024.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(24) = Bitmap_24
            Dim Bitmap_25 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\025.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(25) = Bitmap_25
            Dim Bitmap_26 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\026.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(26) = Bitmap_26
            Dim Bitmap_27 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\027.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(27) = Bitmap_27
            Dim Bitmap_28 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\028.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(28) = Bitmap_28
            Dim Bitmap_29 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\029.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(29) = Bitmap_29
            Dim Bitmap_30 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\030.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(30) = Bitmap_30
            Dim Bitmap_31 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\031.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(31) = Bitmap_31
            Dim Bitmap_32 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\032.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(32) = Bitmap_32
            Dim Bitmap_33 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\033.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(33) = Bitmap_33
            Dim Bitmap_34 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\034.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(34) = Bitmap_34
            Dim Bitmap_35 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\035.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' 035.png is the last file of the 20 group. Slots 36 to 39 are not loaded.
            G_Bitmap(35) = Bitmap_35
            Dim Bitmap_40 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\040.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' The 40 and 50 groups hold six pictures each, 040 to 045 and 050 to 055.
            G_Bitmap(40) = Bitmap_40
            Dim Bitmap_41 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\041.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(41) = Bitmap_41
            Dim Bitmap_42 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\042.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(42) = Bitmap_42
            Dim Bitmap_43 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\043.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(43) = Bitmap_43
            Dim Bitmap_44 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\044.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(44) = Bitmap_44
            Dim Bitmap_45 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\045.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' A missing file stops the block at its own line. If 045.png is absent, slots 0 to 4,
            ' 20 to 35 and 40 to 44 are filled, and 45, every slot after it and 999 keep their
            ' earlier contents.
            G_Bitmap(45) = Bitmap_45
            Dim Bitmap_50 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\050.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(50) = Bitmap_50
            Dim Bitmap_51 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\051.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(51) = Bitmap_51
            Dim Bitmap_52 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\052.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(52) = Bitmap_52
            Dim Bitmap_53 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\053.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(53) = Bitmap_53
            Dim Bitmap_54 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\054.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(54) = Bitmap_54
            Dim Bitmap_55 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\055.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(55) = Bitmap_55
            Dim Bitmap_60 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\060.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' The 60 and 70 groups hold nine pictures each and end at 068 and 078, so 069 and 079
            ' are skipped.
            G_Bitmap(60) = Bitmap_60
            Dim Bitmap_61 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\061.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(61) = Bitmap_61
            Dim Bitmap_62 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\062.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(62) = Bitmap_62
            Dim Bitmap_63 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\063.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(63) = Bitmap_63
            Dim Bitmap_64 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\064.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(64) = Bitmap_64
            Dim Bitmap_65 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\065.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(65) = Bitmap_65
            Dim Bitmap_66 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\066.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(66) = Bitmap_66
            Dim Bitmap_67 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\067.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(67) = Bitmap_67
            Dim Bitmap_68 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\068.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(68) = Bitmap_68
            Dim Bitmap_70 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\070.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(70) = Bitmap_70
            Dim Bitmap_71 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\071.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(71) = Bitmap_71
            Dim Bitmap_72 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\072.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(72) = Bitmap_72
            Dim Bitmap_73 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\073.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(73) = Bitmap_73
            Dim Bitmap_74 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\074.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(74) = Bitmap_74
            Dim Bitmap_75 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\075.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(75) = Bitmap_75
            Dim Bitmap_76 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\076.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(76) = Bitmap_76
            Dim Bitmap_77 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\077.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(77) = Bitmap_77
            Dim Bitmap_78 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\078.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(78) = Bitmap_78
            Dim Bitmap_80 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\080.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' The 80 group runs through 094 with 15 pictures and covers the 90s as well. Slots 95
            ' to 99 are skipped before the 100 group.
            G_Bitmap(80) = Bitmap_80
            Dim Bitmap_81 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\081.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(81) = Bitmap_81
            Dim Bitmap_82 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\082.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(82) = Bitmap_82
            Dim Bitmap_83 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\083.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(83) = Bitmap_83
            Dim Bitmap_84 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\084.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(84) = Bitmap_84
            Dim Bitmap_85 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\085.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(85) = Bitmap_85
            Dim Bitmap_86 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\086.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(86) = Bitmap_86
            Dim Bitmap_87 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\087.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(87) = Bitmap_87
            Dim Bitmap_88 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\088.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(88) = Bitmap_88
            Dim Bitmap_89 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\089.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(89) = Bitmap_89
            Dim Bitmap_90 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\090.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(90) = Bitmap_90
            Dim Bitmap_91 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\091.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(91) = Bitmap_91
            Dim Bitmap_92 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\092.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(92) = Bitmap_92
            Dim Bitmap_93 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\093.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(93) = Bitmap_93
            Dim Bitmap_94 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\094.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' 094.png is the last file with a leading zero. From 100 on, the three digits of the
            ' file name come straight from the slot number.
            G_Bitmap(94) = Bitmap_94

            ' From here on, the groups are spaced wider: 100, 120, 130, 160, 170, 180, 190, 200,
            ' 230, 250 and 270. Slot 106 has no file in the 100 group, and 256 to 258 continue the
            ' 250 group past 255.
            Dim Bitmap_100 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\100.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' The 100 group has eight pictures between 100 and 108. Because 106.png is not loaded,
            ' G_Bitmap(106) gets nothing from this routine, and any reader of that range has to
            ' expect 106 to hold whatever it held before.
            G_Bitmap(100) = Bitmap_100
            Dim Bitmap_101 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\101.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(101) = Bitmap_101
            Dim Bitmap_102 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\102.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(102) = Bitmap_102
            Dim Bitmap_103 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\103.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(103) = Bitmap_103
            Dim Bitmap_104 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\104.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(104) = Bitmap_104
            Dim Bitmap_105 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\105.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(105) = Bitmap_105
            Dim Bitmap_107 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\107.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(107) = Bitmap_107
            Dim Bitmap_108 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\108.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(108) = Bitmap_108

            ' The 120 group holds only four pictures, 120 to 123. The spacing leaves 109 to 119
            ' and 124 to 129 unassigned.
            Dim Bitmap_120 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\120.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(120) = Bitmap_120
            Dim Bitmap_121 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\121.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(121) = Bitmap_121
            Dim Bitmap_122 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\122.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(122) = Bitmap_122
            Dim Bitmap_123 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\123.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(123) = Bitmap_123

            ' The 130 group holds nine pictures, 130 to 138. The gap from 139 to 159 follows
            ' before the next group.
            Dim Bitmap_130 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\130.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(130) = Bitmap_130
            Dim Bitmap_131 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\131.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(131) = Bitmap_131
            Dim Bitmap_132 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\132.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(132) = Bitmap_132
            Dim Bitmap_133 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\133.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(133) = Bitmap_133
            Dim Bitmap_134 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\134.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(134) = Bitmap_134
            Dim Bitmap_135 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\135.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(135) = Bitmap_135
            Dim Bitmap_136 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\136.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(136) = Bitmap_136
            Dim Bitmap_137 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\137.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(137) = Bitmap_137
            Dim Bitmap_138 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\138.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(138) = Bitmap_138

            ' The 160 group holds nine pictures, 160 to 168, the same count as the 60, 70, 130,
            ' 250 and 270 groups.
            Dim Bitmap_160 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\160.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(160) = Bitmap_160
            Dim Bitmap_161 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\161.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(161) = Bitmap_161
            Dim Bitmap_162 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\162.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(162) = Bitmap_162
            Dim Bitmap_163 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\163.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(163) = Bitmap_163
            Dim Bitmap_164 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\164.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(164) = Bitmap_164
            Dim Bitmap_165 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\165.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(165) = Bitmap_165
            Dim Bitmap_166 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\166.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(166) = Bitmap_166
            Dim Bitmap_167 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\167.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(167) = Bitmap_167
            Dim Bitmap_168 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\168.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(168) = Bitmap_168

            ' The 170 and 180 groups hold six pictures each, 170 to 175 and 180 to 185.
            Dim Bitmap_170 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\170.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(170) = Bitmap_170
            Dim Bitmap_171 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\171.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(171) = Bitmap_171
            Dim Bitmap_172 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\172.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(172) = Bitmap_172
            Dim Bitmap_173 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\173.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(173) = Bitmap_173
            Dim Bitmap_174 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\174.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(174) = Bitmap_174
            Dim Bitmap_175 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\175.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(175) = Bitmap_175

            Dim Bitmap_180 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\180.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(180) = Bitmap_180
            Dim Bitmap_181 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\181.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(181) = Bitmap_181
            Dim Bitmap_182 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\182.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(182) = Bitmap_182
            Dim Bitmap_183 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\183.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(183) = Bitmap_183
            Dim Bitmap_184 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\184.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(184) = Bitmap_184
            Dim Bitmap_185 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\185.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(185) = Bitmap_185

            ' The 190 group has a single picture, so 191 to 199 stay unassigned.
            Dim Bitmap_190 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\190.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(190) = Bitmap_190


            ' The 200 group holds four pictures, 200 to 203. It is followed by the gap from 204 to
            ' 229, the widest between two loaded groups.
            Dim Bitmap_200 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\200.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(200) = Bitmap_200
            Dim Bitmap_201 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\201.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(201) = Bitmap_201
            Dim Bitmap_202 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\202.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(202) = Bitmap_202
            Dim Bitmap_203 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\203.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(203) = Bitmap_203

            ' The 230 group is the largest in this table, with 17 pictures from 230 to 246. It
            ' spans the 240s, so there is no separate 240 group.
            Dim Bitmap_230 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\230.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(230) = Bitmap_230
            Dim Bitmap_231 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\231.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(231) = Bitmap_231
            Dim Bitmap_232 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\232.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(232) = Bitmap_232
            Dim Bitmap_233 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\233.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(233) = Bitmap_233
            Dim Bitmap_234 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\234.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(234) = Bitmap_234
            Dim Bitmap_235 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\235.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(235) = Bitmap_235
            Dim Bitmap_236 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\236.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(236) = Bitmap_236
            Dim Bitmap_237 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\237.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(237) = Bitmap_237
            Dim Bitmap_238 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\238.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(238) = Bitmap_238
            Dim Bitmap_239 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\239.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(239) = Bitmap_239
            Dim Bitmap_240 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\240.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(240) = Bitmap_240
            Dim Bitmap_241 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\241.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(241) = Bitmap_241
            Dim Bitmap_242 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\242.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(242) = Bitmap_242
            Dim Bitmap_243 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\243.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(243) = Bitmap_243
            Dim Bitmap_244 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\244.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(244) = Bitmap_244
            Dim Bitmap_245 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\245.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(245) = Bitmap_245
            Dim Bitmap_246 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\246.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(246) = Bitmap_246

            ' The 250 group has nine pictures in all: 250 to 255 are loaded here and 256 to 258
            ' just after the blank line below.
            Dim Bitmap_250 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\250.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(250) = Bitmap_250
            Dim Bitmap_251 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\251.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(251) = Bitmap_251
            Dim Bitmap_252 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\252.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(252) = Bitmap_252
            Dim Bitmap_253 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\253.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(253) = Bitmap_253
            Dim Bitmap_254 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\254.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(254) = Bitmap_254
            Dim Bitmap_255 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\255.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(255) = Bitmap_255

            ' Slots 256 to 258 still belong to the 250 group. After 258, the next file loaded is
            ' 270.png.
            Dim Bitmap_256 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\256.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(256) = Bitmap_256
            Dim Bitmap_257 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\257.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(257) = Bitmap_257
            Dim Bitmap_258 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\258.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(258) = Bitmap_258

            ' The 270 group holds nine pictures, 270 to 278, the last files this block reads.
            ' Across all groups, 148 PNG files must load before slot 999 is set: 5, 16, 6, 6, 9,
            ' 9, 15, 8, 4, 9, 9, 6, 6, 1, 4, 17, 9 and 9.
            Dim Bitmap_270 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\270.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(270) = Bitmap_270
            Dim Bitmap_271 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\271.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(271) = Bitmap_271
            Dim Bitmap_272 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\272.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(272) = Bitmap_272
            Dim Bitmap_273 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\273.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(273) = Bitmap_273
            Dim Bitmap_274 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\274.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(274) = Bitmap_274
            Dim Bitmap_275 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\275.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(275) = Bitmap_275
            Dim Bitmap_276 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\276.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(276) = Bitmap_276
            Dim Bitmap_277 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\277.png").Replace("\", IO.Path.DirectorySeparatorChar))
            G_Bitmap(277) = Bitmap_277
            Dim Bitmap_278 As Bitmap = New Bitmap((Application.StartupPath & "\gfx\miter_cut\278.png").Replace("\", IO.Path.DirectorySeparatorChar))
            ' Slot 278 is the highest index filled from a file. Numbers from 279 to 998 get
            ' nothing from this routine.
            G_Bitmap(278) = Bitmap_278

            ' Slot 999 is filled from the embedded empty_16 resource, not from a file, and only
            ' after every PNG above loaded. The G_Bitmap array must reach at least index 999, or
            ' this line throws into the handler below.
            G_Bitmap(999) = My.Resources.empty_16

        Catch ex As Exception
            ' This is the same message and title as the first handler, so the warning alone does
            ' not show whether the shape pictures or the miter-cut pictures failed.
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sLX_MSG(60, 1))
        End Try

    End Sub

End Class
