' Shows the splash while Load records the start time and starts MTimer, then opens Login after
' about three seconds. Any exception while gathering or serializing system info is ignored.
Option Strict On
Imports Newtonsoft.Json

Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddLog("SplashScreen_Load")
        lbCopyRight.Text = "© 2005 - " & Year(Now) & " Örnek Yazılım Ltd. Sti. Tüm Hakları Saklıdır."
        mStartTime = Now
        MTimer.Enabled = True

        Try
            GetSystemInfo()
            mStrSystemInfo = JsonConvert.SerializeObject(mSystemInfo)
        Catch ex As Exception

        End Try
    End Sub

    Private mStartTime As Date
    Private Sub MTimer_Tick(sender As Object, e As EventArgs) Handles MTimer.Tick

        ' DateDiff counts crossed second boundaries, so the wait is roughly three seconds.
        If DateDiff(DateInterval.Second, mStartTime, Now()) >= 3 Then
            AddLog("Splash Screen kapanıyor.")
            Login.Show()
            Me.Dispose()
        End If
    End Sub

End Class
