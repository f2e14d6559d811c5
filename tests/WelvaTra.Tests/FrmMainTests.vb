Imports System.IO
Imports Xunit

' Each test starts a real frmMain (Show raises Load) and feeds the WMI stand-in through WMI_DATA.
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh random folder under the temp path for each test instance, so one test's class file
    ''' never meets another's.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private form As frmMain

    Public Sub New()
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("WMI_DATA", folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Sub WriteEntities(ParamArray names As String())
        ' Each call overwrites the file; every name becomes one line, hence one ManagementObject,
        ' and an empty name gives an object without a Name.
        File.WriteAllLines(Path.Combine(folder, "Win32_PnPEntity.txt"), names)
    End Sub

    Private Function Start() As frmMain
        form = New frmMain()
        form.Show()
        Return form
    End Function

    Private Function MenuTexts() As String()
        Return {form.FilesToolStripMenuItem.Text, form.changeLanguageToolStripMenuItem.Text, form.danskToolStripMenuItem.Text,
                form.engelskToolStripMenuItem.Text, form.ExitToolStripMenuItem.Text, form.OpdaterToolStripMenuItem.Text, form.OmToolStripMenuItem.Text}
    End Function

    <Fact>
    Public Sub StartListsOnlyEntitiesNamedCom()
        ' The keyboard and the nameless entry must be left out; each kept name ends with vbLf.
        WriteEntities("Communications Port (COM1)", "PS/2 Keyboard", "", "USB Serial Port (COM3)")
        Assert.Equal("Communications Port (COM1)" & vbLf & "USB Serial Port (COM3)" & vbLf, Start().rtfResult.Text)
    End Sub

    <Fact>
    Public Sub RefreshReplacesTheList()
        WriteEntities("Port (COM1)")
        Start()
        ' The file is rewritten after Load, so COM2 can only appear if refresh runs a fresh query.
        WriteEntities("Port (COM2)")
        form.OpdaterToolStripMenuItem.PerformClick()
        Assert.Equal("Port (COM2)" & vbLf, form.rtfResult.Text)
    End Sub

    <Fact>
    Public Sub LanguageSwitchRebuildsMenusAndList()
        WriteEntities("Port (COM1)")
        Start().engelskToolStripMenuItem.PerformClick()
        Assert.Equal({"Files", "Change language", "Danish", "English", "Exit", "Refresh", "About"}, MenuTexts())
        Assert.Equal("Port (COM1)" & vbLf, form.rtfResult.Text)
        form.danskToolStripMenuItem.PerformClick()
        Assert.Equal({"Filer", "Skift sprog", "Dansk", "Engelsk", "Afslut", "Opdater", "Om"}, MenuTexts())
    End Sub

    <Fact>
    Public Sub NoComPortIsSaid()
        WriteEntities("PS/2 Keyboard")
        ' With no language switch, the message is the Danish one.
        Assert.Equal("Der er ikke fundet nogle COM porte.", Start().rtfResult.Text)
    End Sub

    <Fact>
    Public Sub WmiErrorIsShown()
        ' No class file is written, so Get throws a ManagementException with the message Invalid
        ' class.
        Assert.Equal("An error occurred while querying for WMI data: Invalid class", Start().rtfResult.Text)
    End Sub
End Class
