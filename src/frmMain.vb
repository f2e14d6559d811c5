Imports System.Globalization
Imports System.Threading
Imports System.Management

Public Class frmMain

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        getComPorts()
    End Sub

    Private Sub OmToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OmToolStripMenuItem.Click
        MsgBox("Example " & Chr(183) & " Sample A/S" & vbLf & vbLf & "Version 1.1" & vbLf & "Build 11092012", MsgBoxStyle.OkOnly, "Infomation")
    End Sub

    Sub getComPorts()
        Dim nCounter As Integer = 0
        ' Cleared first so a refresh replaces the previous list instead of appending to it.
        rtfResult.Text = ""

        ' Code from: http://www.codeproject.com/Articles/11220/List-all-COM-Ports-including-USB-bridge-COM-ports
        'needs a reference to management
        ' Only ManagementException is caught here; other exceptions propagate.
        Try
            'query the serial ports using management and System.Management
            Using searcher As New ManagementObjectSearcher("SELECT * FROM Win32_PnPEntity"), ports As ManagementObjectCollection = searcher.Get()
                'iterrate resulting collection
                For Each port As ManagementObject In ports
                    ' Matching is a case-sensitive substring test on the device name, so any PnP
                    ' entity whose name contains "COM" is listed. The Nothing check skips entries
                    ' without a name.
                    If port("Name") IsNot Nothing AndAlso port("Name").contains("COM") Then
                        rtfResult.AppendText(port("Name") & vbLf)
                        nCounter += 1
                    End If
                    port.Dispose()              'free the native handle of each object
                Next
            End Using
            If nCounter = 0 Then
                rtfResult.AppendText("Der er ikke fundet nogle COM porte.")
            End If
        Catch e As ManagementException
            'handle the exception and wmi errors
            rtfResult.AppendText("An error occurred while querying for WMI data: " & e.Message)
        End Try
    End Sub

    Private Sub OpdaterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpdaterToolStripMenuItem.Click
        getComPorts()
    End Sub


    Private Sub ChangeLanguage(ByVal lang As String)
        ' Change the language
        Dim appThread As Thread = Thread.CurrentThread
        ' The culture must be set before InitializeComponent, because ApplyResources picks each
        ' control's text by CurrentUICulture.
        appThread.CurrentUICulture = New CultureInfo(lang)
        appThread.CurrentCulture = New CultureInfo(lang)
        appThread = Nothing

        For Each oldControl As System.Windows.Forms.Control In Me.Controls.OfType(Of System.Windows.Forms.Control)().ToList()
            oldControl.Dispose()    ' Frees its window handle; Clear alone only detaches it
        Next
        Me.Controls.Clear()         ' This deletes all controls
        InitializeComponent()       ' ..and this regenerates them ( With new Language )
    End Sub

    Private Sub engelskToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles engelskToolStripMenuItem.Click
        ChangeLanguage("en-US")
        ' ChangeLanguage rebuilds rtfResult empty, so the port list has to be filled again
        ' afterwards.
        getComPorts()
    End Sub

    Private Sub danskToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles danskToolStripMenuItem.Click
        ChangeLanguage("da-DK")
        getComPorts()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub
End Class
