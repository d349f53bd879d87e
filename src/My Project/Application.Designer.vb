Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            '日本語版 Windows と同じく、金額は "\" 付きで書式化する
            Dim culture As New Global.System.Globalization.CultureInfo("ja-JP")
            culture.NumberFormat.CurrencySymbol = "\"
            Global.System.Threading.Thread.CurrentThread.CurrentCulture = culture
            Global.System.Threading.Thread.CurrentThread.CurrentUICulture = culture
            Me.MainForm = Global.MT1210.frmMT1210
        End Sub
    End Class

End Namespace
