Option Strict On
Option Explicit On


Namespace My

    'メモ: このファイルは自動生成されます。直接変更しないでください。変更を行うか、
    ' ビルド エラーが発生した場合は、プロジェクト デザイナーへ移動し (プロジェクト
    ' プロパティに移動するか、ソリューション エクスプローラーのマイ プロジェクト ノードを
    ' ダブルクリックします)、[アプリケーション] タブで変更を行います。
    '
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.garvotro.Form1
        End Sub
    End Class
End Namespace
