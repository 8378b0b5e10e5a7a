Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' Drives frmMain through its own buttons. Mono hands a URL that the shell is to open to the
' program at that path in the current directory first (../shared/NOTES.md), so each expected URL
' gets a script there that leaves a marker when it runs; a click that opens another URL throws.
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' URL prefixes the form should hand to the shell; sheet tests append the GSID and ".pdf", and
    ''' the NGS test appends the trimmed code.
    ''' </summary>
    Private Const EftpStr As String = "ftp://ftp.survey-agency.example/Geod/PDF Single Sheet/GSID_"
    Private Const MftpStr As String = "ftp://ftp.survey-agency.example/Geod/PDF%20Metric%20Sheet/M_GSID_"
    Private Const dbPage As String = "http://www.survey-agency.example/surveying/geodetics/index.html"
    Private Const NGSStr As String = "http://www.ngs.noaa.gov/cgi-bin/ds_mark.prl?PidBox="

    ''' <summary>
    ''' A random folder for each test instance keeps one test's scripts and markers apart from
    ''' another's.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As New RenreDor.frmMain()

    Public Sub New()
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        ' PerformClick raises Click only on a visible button, so the form is shown first.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The current directory leaves the folder before the folder and its contents are deleted.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(folder, True)
    End Sub

    Private ReadOnly Property Box As TextBox
        Get
            Return CType(form.Controls("txtGSID"), TextBox)
        End Get
    End Property

    Private Sub Press(ByVal buttonName As String, ByVal text As String)
        Box.Text = text
        CType(form.Controls(buttonName), Button).PerformClick()
    End Sub

    ' Returns the marker that the script for this URL writes when the shell is handed the URL.
    Private Function Expect(ByVal url As String) As String
        Dim script As String = Path.Combine(folder, url.Replace("://", ":/"))
        Dim marker As String = Path.Combine(folder, "opened")
        ' All URLs share one marker path, so it is deleted first; a leftover marker would make
        ' Opened succeed at once.
        File.Delete(marker)
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        ' Waiting for chmod makes the script executable before any click.
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Return marker
    End Function

    Private Shared Function Opened(ByVal marker As String) As Boolean
        ' The marker is polled every 50 ms for up to ten seconds, since the open happens in
        ' another process.
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until File.Exists(marker) OrElse Now > deadline
            Thread.Sleep(50)
        Loop
        Return File.Exists(marker)
    End Function

    <Fact>
    Public Sub StartShowsMainWindowAndExitEndsIt()
        form.Hide() ' it bears the same title as the program's window
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RenreDor.exe")
        Using program As Process = Process.Start("mono", """" & exe & """")
            ' Mono scales the form to its font, so Exit's middle is found from the window's size; a click
            ' that comes as soon as the window shows is lost.
            Dim click As Process = Process.Start("sh", "-c ""w=$(xdotool search --sync --onlyvisible --name 'Open a Data Sheet by PeldeMex GSID or NGS ACRN' | head -1)" &
                "; eval $(xdotool getwindowgeometry --shell $w); xdotool mousemove --window $w $((WIDTH * 423 / 454)) $((HEIGHT / 2)) sleep 1 click 1""")
            ' xdotool --sync waits for the window, so the click process ending means the window
            ' showed and was clicked.
            Assert.True(click.WaitForExit(30000), "the main window did not show")
            Assert.True(program.WaitForExit(10000), "Exit did not end the program")
        End Using
    End Sub

    <Fact>
    Public Sub EnglishOpensTheLeadingNumbersSheet()
        Dim marker As String = Expect(EftpStr & "123" & ".pdf")
        ' Only leading digits count: "123abc" opens GSID_123.pdf, stores "123" as GSID and empties
        ' the box.
        Press("btnDisplayEnglish", "123abc")
        Assert.True(Opened(marker))
        Assert.Equal("123", form.GSID)
        Assert.Equal("", Box.Text)
    End Sub

    <Fact>
    Public Sub MetricOpensTheMetricSheet()
        Dim marker As String = Expect(MftpStr & "123" & ".pdf")
        Press("btnDisplayMetric", "123abc")
        Assert.True(Opened(marker))
        Assert.Equal("123", form.GSID)
    End Sub

    <Fact>
    Public Sub GDBOpensTheDatabasePageAndKeepsTheBox()
        Dim marker As String = Expect(dbPage)
        ' The database button ignores the box, so "42" stays in it.
        Press("btnGDB", "42")
        Assert.True(Opened(marker))
        Assert.Equal("42", Box.Text)
    End Sub

    <Fact>
    Public Sub NGSOpensTheTrimmedCodeAndKeepsGSID()
        Dim marker As String = Expect(NGSStr & "AB1234")
        ' Spaces are trimmed from the code, and GSID stays empty on a fresh form.
        Press("btnNGS", " AB1234 ")
        Assert.True(Opened(marker))
        Assert.Equal("", form.GSID)
        Assert.Equal("", Box.Text)
    End Sub

    <Fact>
    Public Sub EmptyEntriesOpenNothingAndClearTheBox()
        ' With no earlier GSID, a blank entry, "0" and spaces open nothing; no script exists, so
        ' an open would throw.
        Press("btnDisplayEnglish", "")
        Assert.Equal("", Box.Text)
        Press("btnDisplayMetric", "0")
        Assert.Equal("", Box.Text)
        Press("btnNGS", "  ")
        Assert.Equal("", Box.Text)
        Assert.Equal("", form.GSID)
    End Sub

    <Fact>
    Public Sub BlankOrNegativeEntryReopensTheLastGSID()
        Dim marker As String = Expect(EftpStr & "5" & ".pdf")
        Press("btnDisplayEnglish", "5")
        Assert.True(Opened(marker))
        ' This re-arms the same marker path, and the deletion makes the second Opened wait for a
        ' fresh open.
        Expect(EftpStr & "5" & ".pdf")
        Press("btnDisplayEnglish", "")
        Assert.True(Opened(marker))
        marker = Expect(MftpStr & "5" & ".pdf")
        ' A negative number acts like a blank: the last GSID, 5, is reopened, here as the metric
        ' sheet.
        Press("btnDisplayMetric", "-3")
        Assert.True(Opened(marker))
        Assert.Equal("5", form.GSID)
    End Sub

    <Fact>
    Public Sub AboutShowsTheDateAndPictureAndOKClosesIt()
        Press("btnAbout", "")
        ' Press returns while the About box is still open, so the box is found by name among the
        ' open forms.
        Dim about As Form = Application.OpenForms("frmAbout")
        Assert.Equal("     July 20, 2017", about.Controls("lblBuildDate").Text)
        Assert.NotNull(CType(about.Controls("picLogo"), PictureBox).Image)
        CType(about.Controls("btnOK"), Button).PerformClick()
        ' Close disposes a form shown without ShowDialog, so IsDisposed confirms that OK closed
        ' it.
        Assert.True(about.IsDisposed)
    End Sub
End Class
