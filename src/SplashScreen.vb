''' <summary>
''' 启动画面：FrmMain_Load加载配置期间显示程序名称，加载完成后由FrmMain关闭。
''' </summary>
Public Class SplashScreen

End Class
