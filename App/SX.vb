Public Class SX

    Public Shared ADC_rfd As String = "ADC_rfd"
    Public Shared AutoDisconnect_rfd As String = "AutoDisconnect_rfd"
    Public Shared Domain_rfd As String = "Domain_rfd"
    Public Shared Password_rfd As String = "Password_rfd"
    Public Shared ProxyByPass_rfd As String = "ProxyByPass_rfd"
    Public Shared ProxyEnable_rfd As String = "ProxyEnable_rfd"
    Public Shared SAD_rfd As String = "SAD_rfd"
    Public Shared User_rfd As String = "User_rfd"
    Public Shared com As String = "com"
    Public Shared ea_ex As String = "ea_ex"
    Public Shared exp_datei As String = "exp_datei"
    Public Shared exp_inet As String = "exp_inet"
    Public Shared sa_ex As String = "sa_ex"
    Public Shared si_prx As String = "si_prx"
    Public Shared vi_prx As String = "vi_prx"
    Public Shared vs_ex As String = "vs_ex"

End Class
