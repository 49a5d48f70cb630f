Module modMain

    Public MyName, ZHangTaoHao As String
    '公用的变量需要写到这
    Public OKColor As Color = Color.Black ' 显示正确时的字体的颜色
    Public ErrColor As Color = Color.Red ' 显示错误时的字体的颜色
    Public SysDBName As String = "\bin\Config.TST" ' 系统使用
    Public SysDBPass As String = "<CONFIG_DB_PASSWORD>"

    Public clsAccCN As New clsConn.clsConn ' 帐套的链接
    Public clsCN As New clsConn.clsConn ' 数据库的链接
    Public NianDu, CHanPinLei As String
    ''' <summary>
    ''' VB bounds are inclusive: four entries, indexes 0 to 3.
    ''' </summary>
    Public Pic(3) As String

    Public Function GetSysPath() As String
        Dim s As String = Application.StartupPath()
        ' Root paths like "C:\" already end in a separator, so one is added only when missing.
        If Mid(s, Len(s), 1) <> IO.Path.DirectorySeparatorChar Then s = s & IO.Path.DirectorySeparatorChar
        Return s
    End Function

End Module
