' A Windows form that opens survey data sheets and web pages through the default shell handler.
' The user types an identifier in txtGSID. The English and Metric buttons turn a positive number
' into a PDF name after one of two FTP prefixes, while the NGS button appends the trimmed text to
' a query URL. GSID keeps the last accepted number, so a blank or non-numeric entry reopens the
' previous sheet. Most handlers clear the box and return focus to it.
Imports System.Runtime.InteropServices

Public Class frmMain
    Public Const buildDate As String = "     July 20, 2017"

    Private Const dbPage As String = "http://www.survey-agency.example/surveying/geodetics/index.html"

    Private Const EftpStr As String = "ftp://ftp.survey-agency.example/Geod/PDF Single Sheet/GSID_"
    Private Const MftpStr As String = "ftp://ftp.survey-agency.example/Geod/PDF%20Metric%20Sheet/M_GSID_"

    Private Const NGSStr As String = "http://www.ngs.noaa.gov/cgi-bin/ds_mark.prl?PidBox="

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long

    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Long, _
                                                   ByVal hWndInsertAfter As Long, _
                                                   ByVal X As Long, _
                                                   ByVal Y As Long, _
                                                   ByVal cx As Long, _
                                                   ByVal cy As Long, _
                                                   ByVal wFlags As Long) As Long

    Private Const HWND_TOPMOST = -1

    Private Const SWP_NOMOVE = 2

    Private Const SWP_NOSIZE = 1

    Public GSID As String = ""

    Private Sub btnDisplayEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayEnglish.Click
        ' Val reads only leading digits, so "123abc" gives 123 and "abc" gives 0; zero or a
        ' negative value leaves GSID as it was.
        Dim temp As Long = Val(txtGSID.Text)
        If temp > 0 Then
            ' An empty format string yields plain digits, so 123 produces a file name ending in
            ' 123.pdf.
            GSID = Format(temp, "")
        End If
        If Len(GSID) > 0 Then
            Dim sheetUrl As String = EftpStr & GSID & ".pdf"
            With New Process()
                ' Shell execution is what lets a URL string, rather than an executable path, be
                ' passed to Start and opened by its associated program.
                .StartInfo.UseShellExecute = True
                .StartInfo.FileName = sheetUrl
                .Start()
                ' Dispose frees only this Process object; the launched viewer or browser keeps
                ' running.
                .Dispose()
            End With
        End If
        txtGSID.Text = ""
        txtGSID.Focus()
    End Sub

    Private Sub btnDisplayMetric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayMetric.Click
        Dim temp As Long = Val(txtGSID.Text)
        If temp > 0 Then
            GSID = Format(temp, "")
        End If
        ' GSID is still empty only if no positive number has been accepted since the form opened,
        ' so nothing is launched.
        If Len(GSID) = 0 Then
        Else
            Dim sheetUrl As String = MftpStr & GSID & ".pdf"
            With New Process()
                .StartInfo.UseShellExecute = True
                .StartInfo.FileName = sheetUrl
                .Start()
                .Dispose()
            End With
        End If
        txtGSID.Text = ""
        txtGSID.Focus()
    End Sub

    Private Sub btnGDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGDB.Click
        With New Process()
            .StartInfo.UseShellExecute = True
            .StartInfo.FileName = dbPage
            .Start()
            .Dispose()
        End With
        txtGSID.Focus()
    End Sub

    Private Sub btnNGS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNGS.Click
        ' This text is not checked for being numeric, and it is appended to the query URL without
        ' encoding.
        Dim ACRN As String = Trim(txtGSID.Text)
        If Len(ACRN) = 0 Then
        Else
            ACRN = NGSStr & ACRN
            With New Process()
                .StartInfo.UseShellExecute = True
                .StartInfo.FileName = ACRN
                .Start()
                .Dispose()
            End With
        End If
        txtGSID.Text = ""
        txtGSID.Focus()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        frmAbout.Show()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub

    ''' <summary>
    ''' Activated fires each time the window regains activation, so the cursor returns to the input
    ''' box.
    ''' </summary>
    Private Sub Form_Activate() Handles Me.Activated
        txtGSID.Focus()
    End Sub

    Private Sub toolTips_Popup(sender As System.Object, e As System.Windows.Forms.PopupEventArgs) Handles toolTips.Popup

    End Sub
End Class
