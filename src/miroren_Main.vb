''' <summary>
''' The start: App_Path is the program's own folder, P_Ver1 and P_Ver2 are last year and this year
''' for the FHA tenant selection. Chk_Sys_File makes sure the databases exist before the main
''' window (the default instance miroren_lease, which the modules write to) shows the cleared tenant.
''' </summary>
Module miroren_Main
    Sub Main()
        Application.EnableVisualStyles()
        App_Path = My.Application.Info.DirectoryPath
        P_Ver1 = CStr(Year(Now) - 1)
        P_Ver2 = CStr(Year(Now))
        Chk_Sys_File()
        Clr_Proj_Var()
        Clr_Tnt_Var()
        Fill_Tnt_Info()
        Application.Run(miroren_lease)
    End Sub
End Module
