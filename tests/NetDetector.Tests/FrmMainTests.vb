Imports Microsoft.Win32

Public Class FrmMainTests
  ''' <summary>
  ''' Registry path read under the 32-bit view of HKLM. The version tests rewrite it before each
  ''' form opens, so their results depend only on what they write there.
  ''' </summary>
  Private Const ReleaseKey As String = "SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full"

  ' Opens the main window the way the program does, and lets Shown run.
  Private Shared Function ShowForm() As frmMain
    Dim form As New frmMain()
    form.Show()
    Application.DoEvents()
    Return form
  End Function

  ''' <summary>
  ''' Puts release into the key as a DWORD, or removes the key entirely when release is Nothing,
  ''' then opens a fresh form and returns its version label text. The key is rewritten on every
  ''' call, so one case cannot affect the next.
  ''' </summary>
  Private Shared Function ShownVersionText(release As Object) As String
    Using machine As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry32)
      ' Passing False makes the delete do nothing when the key is absent, so a clean machine does
      ' not throw.
      machine.DeleteSubKeyTree(ReleaseKey, False)
      If release IsNot Nothing Then
        Using key As RegistryKey = machine.CreateSubKey(ReleaseKey)
          key.SetValue("Release", release, RegistryValueKind.DWord)
        End Using
      End If
    End Using
    Using form As frmMain = ShowForm()
      Return form.lblNetVersionValue.Text
    End Using
  End Function

  <Fact>
  Public Sub ShowsTheInstalledReleaseFromTheRegistry()
    ' 528040 matches a known entry. 123456 has none, so the raw number is shown after "Onbekend".
    ' A missing key is reported as release 0.
    Assert.Equal("4.8 -  Geinstalleerd met Windows 10 Mei 2019 en Windows 10 November 2019 Update", ShownVersionText(528040))
    Assert.Equal("Onbekend [Release 123456]", ShownVersionText(123456))
    Assert.Equal("Onbekend [Release 0]", ShownVersionText(Nothing))
  End Sub

  <Fact>
  Public Sub ListsTheKnownReleasesWithTheNewestSelected()
    Using form As frmMain = ShowForm()
      Dim grid As DataGridView = form.dgvReleases
      Assert.Equal(22, grid.Rows.Count)
      Assert.Equal("378389", grid.Rows(0).Cells("Release").Value)
      Assert.Equal("Windows 8.1", grid.Rows(1).Cells("GeinstalleerdVia").Value)
      ' Each release must be larger than the one before it, which proves the list is sorted
      ' ascending and its last row is the newest.
      For i As Integer = 1 To grid.Rows.Count - 1
        Assert.True(CInt(grid.Rows(i - 1).Cells("Release").Value) < CInt(grid.Rows(i).Cells("Release").Value))
      Next
      Dim last As DataGridViewRow = grid.Rows(grid.Rows.Count - 1)
      Assert.Equal("533325", last.Cells("Release").Value)
      Assert.Equal("4.8.1", last.Cells("Versie").Value)
      Assert.True(last.Selected)
      Assert.Equal(grid.Rows.Count - 1, grid.FirstDisplayedScrollingRowIndex)
    End Using
  End Sub

  <Fact>
  Public Sub DownloadLinksUnderlineWhileTheMouseIsOverThem()
    Using form As frmMain = ShowForm()
      For Each link As Label In {form.lblDownloadWebinstallerLink, form.lblDownloadOfflineInstallerLink}
        RaiseMouse(link, "OnMouseEnter")
        Assert.Equal(FontStyle.Underline, link.Font.Style)
        RaiseMouse(link, "OnMouseLeave")
        Assert.Equal(FontStyle.Regular, link.Font.Style)
      Next
    End Using
  End Sub

  ' Raises the event through the control itself, so the form's Handles wiring is what runs.
  Private Shared Sub RaiseMouse(control As Control, method As String)
    ' OnMouseEnter and OnMouseLeave are protected, so the NonPublic flag is needed to find them.
    GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
  End Sub

  <Fact>
  Public Sub SluitenClosesTheWindow()
    ' There is no Using here, because the Sluiten click itself must dispose the form for
    ' IsDisposed to become true.
    Dim form As frmMain = ShowForm()
    form.btnClose.PerformClick()
    Application.DoEvents()
    Assert.True(form.IsDisposed)
  End Sub

  <Fact>
  Public Sub OpensWithItsResources()
    ' The form is never shown, so only resources loaded by construction are checked, not anything
    ' filled in by Shown.
    Using form As New frmMain()
      Assert.Contains("Release", form.lblNetInfo.Text)
      Assert.Equal(New Size(260, 140), form.lblNetImage.Image.Size)
      Assert.NotNull(form.lblDownloadWebinstallerIcon.Image)
      Assert.NotNull(form.lblDownloadOfflineInstallerIcon.Image)
      Assert.Equal(16, form.Icon.Width)
    End Using
  End Sub
End Class
