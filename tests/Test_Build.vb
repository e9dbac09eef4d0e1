'The program's forms find their icons and images.
Module Test_Build

    Public Sub Test_Form_Resources()
        Dim f As New frm_sysalio_intro
        Check(f.BackgroundImage IsNot Nothing, "intro picture")
        Check(Global.sysalio.My.Resources.Resources.activate_32 IsNot Nothing, "My.Resources image")
        f.Dispose()
    End Sub
End Module
