Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic

Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form
#Region "Funktionen"
    ''' <summary>
    ''' RadioButtons Beschriften
    ''' </summary>
    Private Sub Language_RB_Set()
        ' The switch compares sHAuswahl as text, so only the exact strings "2", "4", "7", "8" and
        ' "9" match. An empty string, a value with spaces or one with a leading zero falls
        ' through, and no tooltip is touched. Only the chosen group is updated; buttons of the
        ' other four groups keep whatever tooltip they had before this call. iLanguage is read at
        ' call time, so this method has to run again after it changes for the names to follow the
        ' new language.
        Select Case sHAuswahl
            ' Button N is paired with array index N, counted from 1, so index 0 of each array is
            ' never read here. Renumbering a button or reordering the profile arrays puts another
            ' profile's name and counts on it without any error.
            Case "2"
                ' Each tooltip is the name, a line break, label 97 with the type count, a fixed "
                ' |  " separator, then label 98 with the material count. For example, with a type
                ' count of 5 and a material count of 2, the second line reads label 97, "5  |  ",
                ' label 98, "2". All five groups share labels 97 and 98 of sLX_PartEdit, so
                ' changing either entry changes every tooltip here. A slot without a profile still
                ' gets a tooltip, because the labels and separator are always added; an empty name
                ' only leaves the first line blank. The type count is turned into text by the &
                ' operator and the material count by ToString, which give the same digits for
                ' whole-number counts. SetToolTip replaces any earlier text on the button, so a
                ' repeated call simply overwrites it.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton1, sSProfil_Bez(1, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(1).ToString)
                ' RadioButton2 reads row 2 of the name array and of both count arrays. The three
                ' arrays must agree on which row belongs to which profile, because the name and
                ' the two counts are fetched separately by the same index and nothing here checks
                ' that they describe the same entry.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton2, sSProfil_Bez(2, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(2).ToString)
                ' Label 97 is followed directly by the type count, with no space added in between.
                ' Any gap between the label and its digits has to come from the label text itself:
                ' a label ending in a colon with no trailing space shows the digits straight after
                ' the colon.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton3, sSProfil_Bez(3, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(3).ToString)
                ' Only the name lookup uses iLanguage. The two counts come from one-dimensional
                ' arrays, so they show the same digits in every language. On a language switch,
                ' only the first line and the two label texts change.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton4, sSProfil_Bez(4, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(4).ToString)
                ' Every call indexes sLX_PartEdit at 97 and 98, so that array needs an upper bound
                ' of at least 98 whichever group is chosen.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton5, sSProfil_Bez(5, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(5).ToString)
                ' The VB & operator treats a Nothing string as empty, so an unset name or label
                ' entry adds no text instead of throwing. An array that is itself Nothing does
                ' throw NullReferenceException, and it does so at the first call in the group,
                ' before any button of that group is updated.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton6, sSProfil_Bez(6, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(6).ToString)
                ' The separator is two spaces, a pipe and two spaces, written out as a literal.
                ' Changing its look means editing each of the 145 SetToolTip calls in this method,
                ' because no shared constant holds it.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton7, sSProfil_Bez(7, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(7).ToString)
                ' Environment.NewLine gives the platform line break, so each tooltip shows two
                ' lines: the profile name on top and the two counts below it.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton8, sSProfil_Bez(8, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(8).ToString)
                ' The calls within a group do not depend on each other. Their order has no effect
                ' on the tooltips that result, except that an exception stops the sequence at the
                ' failing call.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton9, sSProfil_Bez(9, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(9).ToString)
                ' The pairing rests only on the digit in the control name matching the literal
                ' index. If a call is copied and only the control name is edited, two buttons show
                ' the same profile and no error is raised.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton10, sSProfil_Bez(10, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(10).ToString)
                ' RadioButton11 takes row 11. For a type count of 12 and a material count of 0,
                ' its second line reads label 97, "12  |  ", label 98, "0".
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton11, sSProfil_Bez(11, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(11).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton12, sSProfil_Bez(12, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(12).ToString)
                ' A count of zero or a negative count goes into the text as it is. No wording here
                ' marks an empty or invalid profile.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton13, sSProfil_Bez(13, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(13).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton14, sSProfil_Bez(14, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(14).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton15, sSProfil_Bez(15, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(15).ToString)
                ' The text is rebuilt from the arrays on every call, so later edits to a profile's
                ' name or counts appear in the tooltip only after this method runs again.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton16, sSProfil_Bez(16, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(16).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton17, sSProfil_Bez(17, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(17) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(17).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton18, sSProfil_Bez(18, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(18) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(18).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton19, sSProfil_Bez(19, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(19) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(19).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton20, sSProfil_Bez(20, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(20) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(20).ToString)
                ' Only the tooltip text is set. The Checked state, Text and Enabled of the buttons
                ' are left alone, so the selected profile stays as it was.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton21, sSProfil_Bez(21, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(21) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(21).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton22, sSProfil_Bez(22, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(22) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(22).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton23, sSProfil_Bez(23, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(23) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(23).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton24, sSProfil_Bez(24, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(24) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(24).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton25, sSProfil_Bez(25, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(25) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(25).ToString)
                ' The name is taken as stored for the current language column. If a name contains
                ' its own line break, the tooltip grows to more than two lines and the counts move
                ' down.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton26, sSProfil_Bez(26, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(26) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(26).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton27, sSProfil_Bez(27, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(27) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(27).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton28, sSProfil_Bez(28, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(28) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(28).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton29, sSProfil_Bez(29, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(29) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(29).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton30, sSProfil_Bez(30, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(30) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(30).ToString)
                ' RadioButton31 is the last index that this group shares with the VA group's
                ' range. Indices 32 to 40 are read only by this group and by the Cus group.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton31, sSProfil_Bez(31, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(31) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(31).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton32, sSProfil_Bez(32, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(32) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(32).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton33, sSProfil_Bez(33, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(33) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(33).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton34, sSProfil_Bez(34, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(34) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(34).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton35, sSProfil_Bez(35, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(35) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(35).ToString)
                ' Both count arrays are read at index 36 here. Their lower rows, from 1 up, must
                ' also exist, since every earlier call in this group reads them first.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton36, sSProfil_Bez(36, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(36) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(36).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton37, sSProfil_Bez(37, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(37) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(37).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton38, sSProfil_Bez(38, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(38) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(38).ToString)
                ' RadioButton39 is the second-to-last call of this group. The last one reads the
                ' highest index, 40, so that index decides the minimum array bound.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton39, sSProfil_Bez(39, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(39) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(39).ToString)
                ' This group reads indices up to 40. sSProfil_Bez needs a first upper bound of at
                ' least 40 and a second bound that covers every iLanguage value, and both count
                ' arrays need an upper bound of at least 40. A shorter array throws
                ' IndexOutOfRangeException part way through, leaving the earlier buttons updated
                ' and the later ones unchanged.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButton40, sSProfil_Bez(40, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iSProfil_TypAnz(40) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(40).ToString)
            ' The Cus group has 40 buttons, indices 1 to 40, with the same pairing and text layout
            ' as the group above. Its three arrays have the same bound rules.
            Case "4"
                ' The Cus buttons read the arrays prefixed sCProfil and iCProfil, not a prefix
                ' matching "Cus". Searching for the control prefix therefore does not find the
                ' data that fills these tooltips.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus1, sCProfil_Bez(1, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(1).ToString)
                ' The Cus group uses the same labels 97 and 98 as the group for "2". Tooltips of
                ' the two groups differ only in the name and the numbers.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus2, sCProfil_Bez(2, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(2).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus3, sCProfil_Bez(3, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(3).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus4, sCProfil_Bez(4, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(4).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus5, sCProfil_Bez(5, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(5).ToString)
                ' RadioButtonCus6 takes row 6 of the C arrays. For a type count of 3 and a
                ' material count of 7, its second line reads label 97, "3  |  ", label 98, "7".
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus6, sCProfil_Bez(6, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(6).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus7, sCProfil_Bez(7, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(7).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus8, sCProfil_Bez(8, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(8).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus9, sCProfil_Bez(9, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(9).ToString)
                ' The C arrays are separate from the S arrays. A profile at row 10 here has no tie
                ' to row 10 of the S group, even though both groups use the same index range.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus10, sCProfil_Bez(10, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(10).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus11, sCProfil_Bez(11, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(11).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus12, sCProfil_Bez(12, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(12).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus13, sCProfil_Bez(13, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(13).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus14, sCProfil_Bez(14, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(14).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus15, sCProfil_Bez(15, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(15).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus16, sCProfil_Bez(16, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(16).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus17, sCProfil_Bez(17, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(17) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(17).ToString)
                ' Only the name is indexed by iLanguage. The Cus type and material counts show the
                ' same digits in every language.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus18, sCProfil_Bez(18, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(18) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(18).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus19, sCProfil_Bez(19, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(19) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(19).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus20, sCProfil_Bez(20, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(20) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(20).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus21, sCProfil_Bez(21, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(21) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(21).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus22, sCProfil_Bez(22, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(22) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(22).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus23, sCProfil_Bez(23, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(23) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(23).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus24, sCProfil_Bez(24, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(24) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(24).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus25, sCProfil_Bez(25, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(25) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(25).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus26, sCProfil_Bez(26, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(26) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(26).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus27, sCProfil_Bez(27, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(27) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(27).ToString)
                ' A C-array element that is Nothing on the name side adds no text, so the first
                ' line stays blank while the label texts and the counts still appear.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus28, sCProfil_Bez(28, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(28) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(28).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus29, sCProfil_Bez(29, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(29) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(29).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus30, sCProfil_Bez(30, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(30) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(30).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus31, sCProfil_Bez(31, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(31) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(31).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus32, sCProfil_Bez(32, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(32) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(32).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus33, sCProfil_Bez(33, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(33) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(33).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus34, sCProfil_Bez(34, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(34) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(34).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus35, sCProfil_Bez(35, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(35) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(35).ToString)
                ' Calls in this group stop at the first out-of-range index. Cus buttons up to the
                ' one before it keep their new text, and the remaining Cus buttons keep their old
                ' text.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus36, sCProfil_Bez(36, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(36) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(36).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus37, sCProfil_Bez(37, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(37) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(37).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus38, sCProfil_Bez(38, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(38) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(38).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus39, sCProfil_Bez(39, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(39) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(39).ToString)
                ' RadioButtonCus40 reads index 40, the highest in this group, so the C arrays must
                ' reach at least 40.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonCus40, sCProfil_Bez(40, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iCProfil_TypAnz(40) & "  |  " & sLX_PartEdit(98) & iCProfil_MatAnz(40).ToString)
            ' The VA group stops at 31 buttons, so its arrays need an upper bound of at least 31;
            ' indices above 31 are never read for this group.
            Case "7"
                ' The VA buttons read the sVAProfil and iVAProfil arrays, whose prefix matches the
                ' control names. The index still pairs button N with row N, counted from 1.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA1, sVAProfil_Bez(1, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(1).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA2, sVAProfil_Bez(2, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(2).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA3, sVAProfil_Bez(3, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(3).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA4, sVAProfil_Bez(4, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(4).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA5, sVAProfil_Bez(5, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(5).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA6, sVAProfil_Bez(6, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(6).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA7, sVAProfil_Bez(7, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(7).ToString)
                ' RadioButtonVA8 takes row 8. For a type count of 4 and a material count of 1, its
                ' second line reads label 97, "4  |  ", label 98, "1".
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA8, sVAProfil_Bez(8, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(8).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA9, sVAProfil_Bez(9, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(9).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA10, sVAProfil_Bez(10, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(10).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA11, sVAProfil_Bez(11, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(11).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA12, sVAProfil_Bez(12, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(12).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA13, sVAProfil_Bez(13, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(13).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA14, sVAProfil_Bez(14, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(14).ToString)
                ' The counts of the VA arrays are not language-dependent. Only sVAProfil_Bez uses
                ' the iLanguage column, so that column must exist for every language value in use.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA15, sVAProfil_Bez(15, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(15).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA16, sVAProfil_Bez(16, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(16).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA17, sVAProfil_Bez(17, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(17) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(17).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA18, sVAProfil_Bez(18, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(18) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(18).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA19, sVAProfil_Bez(19, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(19) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(19).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA20, sVAProfil_Bez(20, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(20) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(20).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA21, sVAProfil_Bez(21, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(21) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(21).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA22, sVAProfil_Bez(22, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(22) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(22).ToString)
                ' Each VA call builds its text independently of the other calls. Removing one
                ' button's call leaves that button with its old tooltip and affects no other
                ' button.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA23, sVAProfil_Bez(23, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(23) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(23).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA24, sVAProfil_Bez(24, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(24) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(24).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA25, sVAProfil_Bez(25, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(25) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(25).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA26, sVAProfil_Bez(26, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(26) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(26).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA27, sVAProfil_Bez(27, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(27) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(27).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA28, sVAProfil_Bez(28, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(28) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(28).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA29, sVAProfil_Bez(29, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(29) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(29).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA30, sVAProfil_Bez(30, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(30) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(30).ToString)
                ' RadioButtonVA31 reads index 31, the highest in this group. Rows above 31 in the
                ' VA arrays can hold data without ever appearing in a tooltip here.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonVA31, sVAProfil_Bez(31, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iVAProfil_TypAnz(31) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(31).ToString)
            ' The Alu group has only 16 buttons, so indices 1 to 16 are read and its arrays need
            ' an upper bound of at least 16.
            Case "8"
                ' The Alu buttons read the sAluProfil and iAluProfil arrays. Button N shows row N
                ' of each, counted from 1.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu1, sAluProfil_Bez(1, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(1).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu2, sAluProfil_Bez(2, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(2).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu3, sAluProfil_Bez(3, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(3).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu4, sAluProfil_Bez(4, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(4).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu5, sAluProfil_Bez(5, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(5).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu6, sAluProfil_Bez(6, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(6).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu7, sAluProfil_Bez(7, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(7).ToString)
                ' RadioButtonAlu8 takes row 8. For a type count of 2 and a material count of 5,
                ' its second line reads label 97, "2  |  ", label 98, "5".
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu8, sAluProfil_Bez(8, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(8).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu9, sAluProfil_Bez(9, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(9).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu10, sAluProfil_Bez(10, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(10).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu11, sAluProfil_Bez(11, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(11).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu12, sAluProfil_Bez(12, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(12).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu13, sAluProfil_Bez(13, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(13).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu14, sAluProfil_Bez(14, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(14).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu15, sAluProfil_Bez(15, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(15).ToString)
                ' RadioButtonAlu16 reads index 16, the highest in this group. Adding a seventeenth
                ' Alu button needs its own call with index 17 and arrays that reach that far.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonAlu16, sAluProfil_Bez(16, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iAluProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(16).ToString)
            ' The Brass group has 18 buttons, so its arrays need an upper bound of at least 18 and
            ' a language dimension that covers iLanguage.
            Case "9"
                ' The Brass buttons read the sBrassProfil and iBrassProfil arrays, with the same
                ' text layout and the same two labels as every other group.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass1, sBrassProfil_Bez(1, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(1).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass2, sBrassProfil_Bez(2, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(2).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass3, sBrassProfil_Bez(3, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(3).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass4, sBrassProfil_Bez(4, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(4).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass5, sBrassProfil_Bez(5, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(5).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass6, sBrassProfil_Bez(6, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(6).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass7, sBrassProfil_Bez(7, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(7).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass8, sBrassProfil_Bez(8, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(8).ToString)
                ' RadioButtonBrass9 takes row 9. For a type count of 6 and a material count of 6,
                ' its second line reads label 97, "6  |  ", label 98, "6".
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass9, sBrassProfil_Bez(9, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(9).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass10, sBrassProfil_Bez(10, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(10).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass11, sBrassProfil_Bez(11, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(11).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass12, sBrassProfil_Bez(12, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(12).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass13, sBrassProfil_Bez(13, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(13).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass14, sBrassProfil_Bez(14, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(14).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass15, sBrassProfil_Bez(15, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(15).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass16, sBrassProfil_Bez(16, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(16).ToString)
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass17, sBrassProfil_Bez(17, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(17) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(17).ToString)
                ' RadioButtonBrass18 reads index 18, the highest index of this group and the last
                ' call in the method. After it returns, no other group's tooltips have been
                ' changed.
                Me.ToolTip_Auswahl.SetToolTip(Me.RadioButtonBrass18, sBrassProfil_Bez(18, iLanguage) & System.Environment.NewLine & sLX_PartEdit(97) & iBrassProfil_TypAnz(18) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(18).ToString)
        End Select
    End Sub
#End Region
End Class
