' Shows which .NET Framework 4.x release is installed and a reference table of known release
' numbers, using Windows Forms and the registry. When the form is first shown,
' GetNetReleaseFromRegistry reads the machine's Release value and maps it to a display label, then
' FillGrid loads the fixed table. The remaining handlers open download or site links in the shell
' and underline those labels on hover. The release numbers are kept twice, once as grid rows and
' once as Select Case branches, so a new release must be added in both places.
Imports Microsoft.Win32


Public Class frmMain
  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub ' btnClose_Click

  ''' <summary>
  ''' Shown is raised only the first time the form is displayed, so FillGrid runs once and its rows
  ''' are never added twice.
  ''' </summary>
  Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    ' Only the label element (index 1) of the returned array is used; an unrecognised or missing
    ' release shows as "Onbekend [Release n]".
    lblNetVersionValue.Text = GetNetReleaseFromRegistry()(1)

    FillGrid()
  End Sub ' frmMain_Shown

  Private Sub lblDownloadOffline_Click(sender As Object, e As EventArgs) Handles lblDownloadOfflineInstallerLink.Click
    ' Process.Start with an address hands it to the shell, which opens it in the default browser.
    System.Diagnostics.Process.Start("https://go.microsoft.com/fwlink/?linkid=2203305")
  End Sub ' lblDownloadOffline_Click

  Private Sub lblDownloadOffline_MouseEnter(sender As Object, e As EventArgs) Handles lblDownloadOfflineInstallerLink.MouseEnter
    ' Font is immutable, so a new Font is built from the current name and size; the style is
    ' replaced outright rather than combined, so any bold or italic would be lost.
    lblDownloadOfflineInstallerLink.Font = New Font(lblDownloadOfflineInstallerLink.Font.Name, lblDownloadOfflineInstallerLink.Font.Size, FontStyle.Underline)
  End Sub ' lblDownloadOffline_MouseEnter

  Private Sub lblDownloadOffline_MouseLeave(sender As Object, e As EventArgs) Handles lblDownloadOfflineInstallerLink.MouseLeave
    ' Restores a plain style to undo the hover underline set on MouseEnter.
    lblDownloadOfflineInstallerLink.Font = New Font(lblDownloadOfflineInstallerLink.Font.Name, lblDownloadOfflineInstallerLink.Font.Size, FontStyle.Regular)
  End Sub ' lblDownloadOffline_MouseLeave

  Private Sub lblDownloadWeb_Click(sender As Object, e As EventArgs) Handles lblDownloadWebinstallerLink.Click
    System.Diagnostics.Process.Start("https://go.microsoft.com/fwlink/?LinkId=2203304")
  End Sub ' lblDownloadWeb_Click

  Private Sub lblDownloadWeb_MouseEnter(sender As Object, e As EventArgs) Handles lblDownloadWebinstallerLink.MouseEnter
    lblDownloadWebinstallerLink.Font = New Font(lblDownloadWebinstallerLink.Font.Name, lblDownloadWebinstallerLink.Font.Size, FontStyle.Underline)
  End Sub ' lblDownloadWeb_MouseEnter

  Private Sub lblDownloadWeb_MouseLeave(sender As Object, e As EventArgs) Handles lblDownloadWebinstallerLink.MouseLeave
    lblDownloadWebinstallerLink.Font = New Font(lblDownloadWebinstallerLink.Font.Name, lblDownloadWebinstallerLink.Font.Size, FontStyle.Regular)
  End Sub ' lblDownloadWeb_MouseLeave

  Private Sub URL_Click(sender As Object, e As EventArgs) Handles URL.Click
    System.Diagnostics.Process.Start("http://www.samplemakers.example")
  End Sub ' URL_Click


  ''' <summary>
  ''' Fills the reference grid with one row per known release, ordered by ascending release number,
  ''' each giving the number, the product version and where that number occurs.
  ''' </summary>
  Private Sub FillGrid()
    ' Layout is suspended while the header font changes and the rows are added, then resumed once
    ' at the end, so the grid lays out once instead of after each change.
    dgvReleases.SuspendLayout()

    dgvReleases.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)

    ' Each Rows.Add passes three cell values in column order, so the grid must already have at
    ' least three columns.
    dgvReleases.Rows.Add("378389", "4.5", "Handmatig of Windows Update")
    dgvReleases.Rows.Add("378675", "4.5.1", "Windows 8.1")
    dgvReleases.Rows.Add("378758", "4.5.1", "Windows 8, 7 SP1, of Vista SP2")
    dgvReleases.Rows.Add("379893", "4.5.2", "Handmatig of Windows Update")

    dgvReleases.Rows.Add("393295", "4.6", "Windows 10")
    dgvReleases.Rows.Add("393297", "4.6", "Handmatig of Windows Update")

    dgvReleases.Rows.Add("394254", "4.6.1", "Windows 10 November Update")
    dgvReleases.Rows.Add("394271", "4.6.1", "Handmatig of Windows Update")

    dgvReleases.Rows.Add("394802", "4.6.2", "Windows 10 Anniversary Update")
    dgvReleases.Rows.Add("394806", "4.6.2", "Handmatig of Windows Update")

    dgvReleases.Rows.Add("460798", "4.7", "Windows 10 Creators Update")
    dgvReleases.Rows.Add("460805", "4.7", "Handmatig of Windows Update")

    dgvReleases.Rows.Add("461308", "4.7.1", "Windows 10 Fall Creators Update")
    dgvReleases.Rows.Add("461310", "4.7.1", "Handmatig of Windows Update")

    dgvReleases.Rows.Add("461808", "4.7.2", "Windows 10 April 2018 Update")
    dgvReleases.Rows.Add("461814", "4.7.2", "Alle andere Windows versies, inclusief Windows 10 Oktober 2018 Update")

    dgvReleases.Rows.Add("528040", "4.8", "Windows 10 Mei 2019 Update")
    dgvReleases.Rows.Add("528049", "4.8", "Alle andere Windows versies")

    ' Several release numbers share version 4.8; the third column tells them apart by the Windows
    ' release they ship with.
    dgvReleases.Rows.Add("528372", "4.8", "Windows 10 Mei 2020 en Windows 10 Oktober 2020 en Windows 10 Mei 2021 en Windows 10 november 2021 en Windows 10 1022 Update")
    dgvReleases.Rows.Add("528449", "4.8", "Windows 11 en Windows Server 2022")

    dgvReleases.Rows.Add("533320", "4.8.1", "Windows 11 2022 en Windows 11 2023 Update")
    dgvReleases.Rows.Add("533325", "4.8.1", "Alle andere Windows versies")

    ' Selecting the last row highlights the highest release number, because the rows were added in
    ' ascending order.
    dgvReleases.Rows(dgvReleases.Rows.Count - 1).Selected = True

    ' Scrolling so the last row is the first one displayed keeps that newest entry in view even
    ' when the table is taller than the grid.
    dgvReleases.FirstDisplayedScrollingRowIndex = dgvReleases.Rows.Count - 1
    dgvReleases.ResumeLayout()
  End Sub ' FillGrid


  ''' <summary>
  ''' Returns a string array whose index 0 holds the matched release number as text (or "Onbekend")
  ''' and whose index 1 holds a readable version label.
  ''' </summary>
  Private Shared Function GetNetReleaseFromRegistry() As String()
    Const subkey As String = "SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full\"
    ' Stays 0 when the key or the value is absent, which then falls through to Case Else.
    Dim netRelease As Integer = 0
    Dim outString(2) As String

    ' The 32-bit view of HKLM is opened explicitly, so a 32-bit and a 64-bit process read the same
    ' key; OpenSubKey returns Nothing when the key is missing, and Using disposes it either way.
    Using ndpKey As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry32).OpenSubKey(subkey)
      ' The key is checked before GetValue is called on it, and the value is checked before
      ' conversion, so a machine without .NET 4 simply keeps 0.
      If ndpKey IsNot Nothing AndAlso ndpKey.GetValue("Release") IsNot Nothing Then
        netRelease = CInt(ndpKey.GetValue("Release"))
      End If
    End Using

    ' Matching is exact, not by range, so any Release value not listed here, such as a number for
    ' a newer build, is shown only as its raw number.
    Select Case netRelease
      Case 378389
        ' .NET Framework 4.5
        outString(0) = "378389"
        outString(1) = "4.5"
      Case 378675
        ' .NET Framework 4.5.1 installed with Windows 8.1
        outString(0) = "378675"
        outString(1) = "4.5.1 - Geinstalleerd met Windows 8.1"
      Case 378758
        ' .NET Framework 4.5.1 installed on Windows 8, Windows 7 SP1, or Windows Vista SP2
        outString(0) = "378758"
        outString(1) = "4.5.1 - Geinstalleerd met Windows 8, Windows 7 SP1, of Windows Vista SP2"
      Case 379893
        ' .NET Framework 4.5.2
        outString(0) = "379893"
        outString(1) = "4.5.2"
      Case 393295
        ' ".NET Framework 4.6 installed with Windows 10"
        outString(0) = "393295"
        outString(1) = "4.6   - Geinstalleerd met Windows 10"
      Case 393297
        ' ".NET Framework 4.6 installed on all other Windows OS versions"
        outString(0) = "393297"
        outString(1) = "4.6   - Geinstalleerd met alle andere Windows versies"
      Case 394254
        ' ".NET Framework 4.6.1 installed with Windows 10 November Update"
        outString(0) = "394254"
        outString(1) = "4.6.1 - Geinstalleerd met Windows 10 November Update"
      Case 394271
        ' ".NET Framework 4.6.1"
        outString(0) = "394271"
        outString(1) = "4.6.1 - Geinstalleerd met alle andere Windows versies"
      Case 394802
        ' ".NET Framework 4.6.2 installed with Windows 10 Anniversary Update"
        outString(0) = "394802"
        outString(1) = "4.6.2 - Geinstalleerd met Windows 10 Anniversary Update"
      Case 394806
        ' ".NET Framework 4.6.2"
        outString(0) = "394806"
        outString(1) = "4.6.2 - Geinstalleerd met alle andere Windows versies"
      Case 460798
        ' ".NET Framework 4.7 installed with Windows 10 Creators Update"
        outString(0) = "460798"
        outString(1) = "4.7 -   Geinstalleerd met Windows 10 Creators Update"
      Case 460805
        ' ".NET Framework 4.7"
        outString(0) = "460805"
        outString(1) = "4.7 -   Geinstalleerd met alle andere Windows versies"
      Case 461308
        ' ".NET Framework 4.7.1 installed with Windows 10 Fall Creators Update"
        outString(0) = "461308"
        outString(1) = "4.7.1 -  Geinstalleerd met Windows 10 Fall Creators Update"
      Case 461310
        ' ".NET Framework 4.7.1"
        outString(0) = "461310"
        outString(1) = "4.7.1 -  Geinstalleerd met alle andere Windows versies"
      Case 461808
        ' ".NET Framework 4.7.2 installed with Windows 10 April 2018 Update and Windows Server, version 1803"
        outString(0) = "461808"
        outString(1) = "4.7.2 -  Geinstalleerd met Windows 10 April 2018 Update en Windows Server versie 1803"
      Case 461814
        ' ".NET Framework 4.7.2"
        outString(0) = "461814"
        outString(1) = "4.7.2 -  Geinstalleerd met alle andere Windows versies"
      Case 528040
        ' ".NET Framework 4.8 installed with Windows 10 May 2019 and Windows 10 November 2019 Update"
        outString(0) = "528040"
        outString(1) = "4.8 -  Geinstalleerd met Windows 10 Mei 2019 en Windows 10 November 2019 Update"
      Case 528049
        ' ".NET Framework 4.8 installed on all other Windows OS versions"
        outString(0) = "528049"
        outString(1) = "4.8 -  Geinstalleerd met alle andere Windows versies"
      Case 528372
        ' ".NET Framework 4.8 installed with Windows 10 May 2020, October 2020, May 2021 and November 2021 Update"
        outString(0) = "528372"
        outString(1) = "4.8 -  Geinstalleerd met Windows 10 Mei 2020 en Windows 10 Oktober 2020 en Windows 10 Mei 2021 en Windows 10 november 2021 en Windows 10 1022 Update"
      Case 528449
        ' ".NET Framework 4.8 installed with Windows 11 and Windows Server 2022"
        outString(0) = "528449"
        outString(1) = "4.8 -  Geinstalleerd met Windows 11 en Windows Server 2022"

      Case 533320
        ' ".NET Framework 4.8.1 installed with Windows 11 2022 and Windows 11 2023 Update"
        outString(0) = "533320"
        outString(1) = "4.8.1 -  Geinstalleerd met Windows 11 2022 en Windows 11 2023 Update"
      Case 533325
        ' ".NET Framework 4.8.1 installed on all other Windows OS versions"
        outString(0) = "533325"
        outString(1) = "4.8.1 -  Geinstalleerd met alle andere Windows versies"
      ' For example, a missing value gives netRelease 0, so the label reads "Onbekend [Release
      ' 0]", and index 0 holds "Onbekend" instead of a number.
      Case Else
        ' Unknown release
        outString(0) = "Onbekend"
        outString(1) = "Onbekend [Release " & netRelease.ToString & "]"
    End Select

    Return outString

  End Function


End Class
