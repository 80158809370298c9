' Keeps the display awake by sending Scroll Lock presses on a timer while the form stays hidden
' and only a tray icon shows. Load reads the period from time.txt, starts the timer and marks the
' on state. A double-click on the tray icon switches the state, icon, tooltip and timer together.
Option Explicit On
Option Infer Off

Public Class Form1
    ''' <summary>
    ''' 1 means the timer is running and 0 means it is stopped; only Load and the double-click
    ''' handler set it.
    ''' </summary>
    Public MMstate As Integer

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' 스크롤락을 토글하여 저전력상태 해제
        Dim myShell As Object
        myShell = CreateObject("WScript.Shell")
        ' The key is pressed twice so the lock state ends where it started.
        myShell.SendKeys("{SCROLLLOCK}{SCROLLLOCK}")
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim pathName As String
        Dim infos() As String
        Dim interval As Double

        Me.WindowState = FormWindowState.Minimized
        Me.ShowInTaskbar = False
        Me.Visible = False

        ' 시간 설정값 읽기
        pathName = Application.StartupPath
        ' Only the first line is used, as minutes.
        infos = IO.File.ReadAllLines(pathName + "\time.txt")

        ' 타이머 설정
        Timer1.Enabled = True
        ' For example, "1" gives 60000 - 5000 = 55000 ms, firing 5 seconds before each minute is
        ' up.
        interval = 60000 * CDbl(infos(0)) - 5000
        Timer1.Interval = CInt(interval)

        ' 트레이 아이콘 보이고 화면 낮 모드로
        NotifyIcon1.Visible = True
        NotifyIcon1.Text = "화면 꺼지지 않음"
        NotifyIcon1.Icon = My.Resources._on
        MMstate = 1

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If MMstate <> 0 Then
            ' 아이콘 표시 전환
            NotifyIcon1.Icon = My.Resources.off
            MMstate = 0
            ' 타이머 중지
            Timer1.Enabled = False
            ' 툴팁 표시 전환
            NotifyIcon1.Text = "화면 꺼짐"
        Else
            ' 아이콘 표시 전환
            NotifyIcon1.Icon = My.Resources._on
            MMstate = 1
            ' 타이머 시작
            Timer1.Enabled = True
            ' 툴팁 표시 전환
            NotifyIcon1.Text = "화면 꺼지지 않음"
        End If

    End Sub

    Private Sub makePopupMenu()

        ContextMenuStrip1.Show(Cursor.Position)
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' The icon is hidden first so it does not linger in the tray after the form closes.
        NotifyIcon1.Visible = False
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Dim url As String

        url = "http://developer.example"
        System.Diagnostics.Process.Start(url)

    End Sub

End Class
