' Applies a fixed colour scheme to the form's header, its toolbar radio buttons and the grey
' section panels with their headings and buttons, using one Sub, Color_Init, that only sets
' properties and returns nothing. A small table of theme colours is built locally, but only the
' header panel and its label read from it; every other colour is written as a literal
' Color.FromArgb triple. The Sub reads the form's controls directly, so it must run after those
' controls exist. Each styling pass covers only the direct children present at the moment of the
' call.
Imports System.Drawing.Printing
Imports System.Security.Cryptography.X509Certificates
Imports PreCut.HelperClasses
Imports PreCut.HelperClasses.Calculations
Imports PreCut.HelperClasses.Email
Imports PreCut.HelperClasses.Printing
Imports PreCut.data


Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two stages. First it fills the theme tables and picks a row with ColorTheme. Then
    ''' it walks each toolbar area, painting the panel, its heading label and every Button directly
    ''' inside it the same way. Calling it again just rewrites the same values, so repeating the
    ''' call changes nothing. Any control added to a panel afterwards keeps its default look until
    ''' the Sub runs again.
    ''' </summary>
    Private Sub Color_Init()
        ' Each table is declared with upper bounds (3, 9), so it holds indices 0 to 3 by 0 to 9,
        ' which is 40 cells. Only rows 1 to 3 and columns 0 and 1 are filled below; every other
        ' cell keeps the Integer default of 0.
        Dim m_Colors_R As Integer(,) = New Integer(3, 9) {}
        Dim m_Colors_G As Integer(,) = New Integer(3, 9) {}
        Dim m_Colors_B As Integer(,) = New Integer(3, 9) {}
        ' Selects the table row used for the header. Rows 1, 2 and 3 give real colours. Row 0 was
        ' never filled, so choosing it gives FromArgb(0, 0, 0), which is black for both the
        ' background and the text. Any value above 3 throws IndexOutOfRangeException at the first
        ' table read.
        Dim ColorTheme As Integer = 1

        '北
        '             Blue  Grey
        m_Colors_R(1, 0) = 88
        m_Colors_G(1, 0) = 100
        m_Colors_B(1, 0) = 114
        'White
        m_Colors_R(1, 1) = 220
        m_Colors_G(1, 1) = 220
        m_Colors_B(1, 1) = 220


        '南
        '         Light Dark
        m_Colors_R(2, 0) = 5
        m_Colors_G(2, 0) = 40
        m_Colors_B(2, 0) = 105
        'White
        m_Colors_R(2, 1) = 220
        m_Colors_G(2, 1) = 220
        m_Colors_B(2, 1) = 220


        '東
        '              Green   Dark
        m_Colors_R(3, 0) = 44
        m_Colors_G(3, 0) = 51
        m_Colors_B(3, 0) = 58
        'White
        m_Colors_R(3, 1) = 220
        m_Colors_G(3, 1) = 220
        m_Colors_B(3, 1) = 220

        ' Color.FromArgb with three arguments gives a fully opaque colour. Every value stored
        ' above lies within 0 to 255, so no entry of rows 1 to 3 can make the call throw
        ' ArgumentException.
        Panel_Top.BackColor = Color.FromArgb(m_Colors_R(ColorTheme, 0), m_Colors_G(ColorTheme, 0), m_Colors_B(ColorTheme, 0))
        Label_Top.BackColor = Color.FromArgb(m_Colors_R(ColorTheme, 0), m_Colors_G(ColorTheme, 0), m_Colors_B(ColorTheme, 0))
        ' The label's text uses column 1 of the same row. With ColorTheme = 1 the text is (220,
        ' 220, 220) on a (88, 100, 114) background.
        Label_Top.ForeColor = Color.FromArgb(m_Colors_R(ColorTheme, 1), m_Colors_G(ColorTheme, 1), m_Colors_B(ColorTheme, 1))

        ' This panel takes its colour from the theme table, but the radio buttons inside it below
        ' use literal values. Those literals equal theme 1, so changing ColorTheme recolours the
        ' panel and leaves the buttons at (88, 100, 114).
        Panel_TB_Top.BackColor = Color.FromArgb(m_Colors_R(ColorTheme, 0), m_Colors_G(ColorTheme, 0), m_Colors_B(ColorTheme, 0))
        ' Controls lists only direct children, so a radio button inside a nested container is not
        ' restyled. The TypeOf test skips every other kind of control in the panel.
        For Each c As Control In Panel_TB_Top.Controls
            If TypeOf c Is RadioButton Then
                ' Here the unchecked radio button's background is the same as the panel behind it.
                ' With BorderSize 0 set two lines below, an unchecked tab shows no visible edge
                ' against the bar.
                DirectCast(c, RadioButton).BackColor = Color.FromArgb(88, 100, 114)
                DirectCast(c, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(c, RadioButton).FlatAppearance.BorderSize = 0
                ' The FlatAppearance colours only take effect because FlatStyle was set to Flat
                ' just above. The checked colour (220, 223, 228) matches the section panels below,
                ' which makes the selected tab look joined to the light area under it.
                DirectCast(c, RadioButton).FlatAppearance.CheckedBackColor = Color.FromArgb(220, 223, 228)
                ' The two state colours are spaced between the dark bar and the light panels.
                ' Pressed (146, 157, 171) is lighter than hover (114, 130, 148), which in turn is
                ' lighter than the resting (88, 100, 114).
                DirectCast(c, RadioButton).FlatAppearance.MouseDownBackColor = Color.FromArgb(146, 157, 171)
                DirectCast(c, RadioButton).FlatAppearance.MouseOverBackColor = Color.FromArgb(114, 130, 148)
            End If
        Next

        ' (220, 223, 228) is the base colour for every section panel and sub-panel from here to
        ' the end.
        Panel_TB_PartsList.BackColor = Color.FromArgb(220, 223, 228)

        ' Each sub-panel block repeats one pattern. The panel is set to the base colour and its
        ' heading label gets a darker background (166, 175, 187). The heading text is (88, 100,
        ' 114), the header's dark colour.
        Panel_TB_PartsList_Sub1.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_PartsList_Sub1.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_PartsList_Sub1.ForeColor = Color.FromArgb(88, 100, 114)
        ' TypeOf c Is Button matches Button and its subclasses. RadioButton and CheckBox derive
        ' from ButtonBase rather than Button, so they are skipped here.
        For Each c As Control In Panel_TB_PartsList_Sub1.Controls
            If TypeOf c Is Button Then
                ' A button's resting background equals the sub-panel's, so only its 1-pixel (162,
                ' 172, 183) border outlines it.
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                ' The state colours step from light to dark. Resting is 220, hover is 192 and
                ' pressed is 166 on the red channel, and the pressed colour is the same as the
                ' heading label's background.
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' Same pattern as the first PartsList sub-panel. Every Button in this panel gets the
        ' identical flat style and colours.
        Panel_TB_PartsList_Sub2.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_PartsList_Sub2.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_PartsList_Sub2.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_PartsList_Sub2.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' Same pattern again, applied to the third PartsList sub-panel and its buttons.
        Panel_TB_PartsList_Sub3.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_PartsList_Sub3.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_PartsList_Sub3.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_PartsList_Sub3.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' Last PartsList sub-panel. After this, the PartsList toolbar has all four sub-panels set
        ' with identical values.
        Panel_TB_PartsList_Sub4.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_PartsList_Sub4.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_PartsList_Sub4.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_PartsList_Sub4.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' The panel around the parts grid gets the base colour too. Only the panel is set here;
        ' the grid control inside it is not touched.
        Panel_DataGridView_PartList.BackColor = Color.FromArgb(220, 223, 228)


        ' The CutList section repeats the PartsList pattern with three sub-panels instead of four.
        Panel_TB_CutList.BackColor = Color.FromArgb(220, 223, 228)

        ' Panel, heading and buttons use the same values as the PartsList sub-panels, so the look
        ' stays uniform across sections.
        Panel_TB_CutList_Sub1.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_CutList_Sub1.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_CutList_Sub1.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_CutList_Sub1.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_CutList_Sub2.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_CutList_Sub2.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_CutList_Sub2.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_CutList_Sub2.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_CutList_Sub3.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_CutList_Sub3.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_CutList_Sub3.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_CutList_Sub3.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' The three grid container panels share the base colour. The grids themselves are not
        ' changed here.
        Panel_DataGridView_CutList.BackColor = Color.FromArgb(220, 223, 228)
        Panel_DataGridView_OffcutList.BackColor = Color.FromArgb(220, 223, 228)
        Panel_DataGridView_OrderList.BackColor = Color.FromArgb(220, 223, 228)


        ' (245, 245, 245) is lighter and neutral grey, unlike the blue-grey base. That makes this
        ' bar the one panel in the file that stands out from the (220, 223, 228) areas.
        Panel_CutListBar.BackColor = Color.FromArgb(245, 245, 245)
        Panel_DataGridView_CutListBar.BackColor = Color.FromArgb(220, 223, 228)


        ' The Extras section has three sub-panels, each styled with the shared heading and button
        ' values.
        Panel_TB_Extras.BackColor = Color.FromArgb(220, 223, 228)

        ' Same sub-panel pattern as before. Buttons inside nested containers are still not
        ' reached, because only direct children are looped over.
        Panel_TB_Extras_Sub1.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Extras_Sub1.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Extras_Sub1.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Extras_Sub1.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_Extras_Sub2.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Extras_Sub2.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Extras_Sub2.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Extras_Sub2.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_Extras_Sub3.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Extras_Sub3.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Extras_Sub3.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Extras_Sub3.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' The Settings section has four sub-panels, laid out like PartsList.
        Panel_TB_Settings.BackColor = Color.FromArgb(220, 223, 228)

        ' The heading and button values are identical to every other sub-panel. A new palette
        ' therefore means changing each repeated literal, since none of them is read from the
        ' theme tables.
        Panel_TB_Settings_Sub1.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Settings_Sub1.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Settings_Sub1.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Settings_Sub1.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_Settings_Sub2.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Settings_Sub2.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Settings_Sub2.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Settings_Sub2.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_Settings_Sub3.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Settings_Sub3.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Settings_Sub3.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Settings_Sub3.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_Settings_Sub4.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Settings_Sub4.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Settings_Sub4.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Settings_Sub4.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' The Help section is the last one styled, with four sub-panels like Settings.
        Panel_TB_Help.BackColor = Color.FromArgb(220, 223, 228)

        ' The same three colours are used for the panel, the heading background and the heading
        ' text here as everywhere else.
        Panel_TB_Help_Sub1.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Help_Sub1.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Help_Sub1.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Help_Sub1.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_Help_Sub2.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Help_Sub2.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Help_Sub2.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Help_Sub2.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        Panel_TB_Help_Sub3.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Help_Sub3.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Help_Sub3.ForeColor = Color.FromArgb(88, 100, 114)
        For Each c As Control In Panel_TB_Help_Sub3.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

        ' Last sub-panel. Once this loop ends, every section panel the Sub names has the base
        ' colour.
        Panel_TB_Help_Sub4.BackColor = Color.FromArgb(220, 223, 228)
        Label_TB_Help_Sub4.BackColor = Color.FromArgb(166, 175, 187)
        Label_TB_Help_Sub4.ForeColor = Color.FromArgb(88, 100, 114)
        ' Like every loop above, this one styles only the Button children present when Color_Init
        ' runs. A button created or reparented later keeps its default look.
        For Each c As Control In Panel_TB_Help_Sub4.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Color.FromArgb(220, 223, 228)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.FromArgb(162, 172, 183)
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
            End If
        Next

    End Sub

End Class
