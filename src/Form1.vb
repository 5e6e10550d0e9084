''' <summary>
''' Finds .p12 and .tq6 files under a source folder, lists their paths relative to that folder in
''' two grids, and copies the rows the user has marked to a folder on a chosen drive. The search
''' runs once at load and again from BtnCari. Each copy reads the relative path from column 0 and
''' the mark from column 1 of a row, then rebuilds both full paths from TxtSourceFolder,
''' TxtSelectedDrive and TxtTargetFolder. A two-second timer keeps rebuilding the drive grid and the
''' drive label list, and clicking a drive row fills TxtSelectedDrive.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The timer fires every 2000 ms, so the drive list is rebuilt every two seconds for as
        ' long as the form is open.
        Timer1.Interval = 2000
        Timer1.Start()
        ' Turning off the new-row placeholder keeps Rows.Count equal to the number of found files,
        ' which the copy loops rely on when they walk indexes 0 to Count - 1.
        DGV_P12.AllowUserToAddRows = False
        DGV_P12.Rows.Clear()

        DGV_TQ6.AllowUserToAddRows = False
        DGV_TQ6.Rows.Clear()

        Dim P12Fold As String
        ' Any failure of the search, such as a source folder that does not exist, is swallowed and
        ' leaves the grid empty; BtnCari_Click runs the same search again and reports what it
        ' finds.
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
            TxtSourceFolder.Text + "\", FileIO.SearchOption.SearchAllSubDirectories, "*.p12")
                P12Fold = foundFile
                P12Fold = P12Fold.Replace(TxtSourceFolder.Text + IO.Path.DirectorySeparatorChar, "")
                ' Only column 0 is filled; the mark in column 1 starts empty, so nothing is copied
                ' until the user marks the row.
                DGV_P12.Rows.Add(P12Fold)

            Next
        Catch ex As Exception

        End Try

        Dim Tq6Fold As String
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
            TxtSourceFolder.Text + "\", FileIO.SearchOption.SearchAllSubDirectories, "*.tq6")

                Tq6Fold = foundFile
                Tq6Fold = Tq6Fold.Replace(TxtSourceFolder.Text + IO.Path.DirectorySeparatorChar, "")
                DGV_TQ6.Rows.Add(Tq6Fold)
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Performs the same marked-row copy as BtnCopy_Click but without the empty-target check or the
    ''' completion message.
    ''' </summary>
    Private Sub BtnProcess_Click(sender As Object, e As EventArgs)
        Dim X As Integer
        For X = 0 To DGV_P12.Rows.Count - 1
            If DGV_P12.Rows(X).Cells(1).Value = "True" Then
                Dim P12File As String
                P12File = TxtSourceFolder.Text + "\" & DGV_P12.Rows(X).Cells(0).Value
                If My.Computer.FileSystem.FileExists(P12File) Then
                    My.Computer.FileSystem.CopyFile(P12File,
                        TxtSelectedDrive.Text & TxtTargetFolder.Text & "\" & DGV_P12.Rows(X).Cells(0).Value, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                End If

            End If


        Next
        For X = 0 To DGV_TQ6.Rows.Count - 1
            If DGV_TQ6.Rows(X).Cells(1).Value = "True" Then
                Dim Tq6File As String
                Tq6File = TxtSourceFolder.Text + "\" & DGV_TQ6.Rows(X).Cells(0).Value
                If My.Computer.FileSystem.FileExists(Tq6File) Then
                    My.Computer.FileSystem.CopyFile(Tq6File,
                        TxtSelectedDrive.Text & TxtTargetFolder.Text & "\" & DGV_TQ6.Rows(X).Cells(0).Value, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)

                End If
            End If
        Next

    End Sub

    Private Sub DGV_P12_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_P12.CellClick
        If e.RowIndex > -1 Then
            ' Only clicks on the file-name column of a real row act; header clicks arrive with
            ' RowIndex -1.
            If e.ColumnIndex < 1 Then
                If DGV_P12.Rows(e.RowIndex).Cells(1).ReadOnly = False Then
                    If DGV_P12.Rows(e.RowIndex).Cells(1).ReadOnly = False Then
                        Dim A As String
                        A = TxtSourceFolder.Text + "\" & DGV_P12.Rows(e.RowIndex).Cells(0).Value
                        ' The full path is shown before Process.Start opens it, e.g. source
                        ' "D:\src" and row "certs\a.p12" give "D:\src\certs\a.p12".
                        MsgBox(A)
                        System.Diagnostics.Process.Start(A)
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same behaviour as the p12 grid handler, applied to tq6 rows.
    ''' </summary>
    Private Sub DGV_TQ6_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_TQ6.CellClick

        If e.RowIndex > -1 Then
            If e.ColumnIndex < 1 Then
                If DGV_TQ6.Rows(e.RowIndex).Cells(1).ReadOnly = False Then
                    If DGV_TQ6.Rows(e.RowIndex).Cells(1).ReadOnly = False Then
                        Dim A As String
                        A = TxtSourceFolder.Text + "\" & DGV_TQ6.Rows(e.RowIndex).Cells(0).Value
                        MsgBox(A)
                        System.Diagnostics.Process.Start(A)

                    End If
                End If

            End If
        End If
    End Sub
    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles BtnCopy.Click
        ' Pastikan sudah ada Target Drive dan Folder tujuan
        If TxtTargetFolder.Text = "" Or TxtSelectedDrive.Text = "" Then
            MsgBox("Target Drive dan Folder tujuan harus diisi")
            Exit Sub
        End If

        ' Copy file p12 yang dipilih
        Dim X As Integer
        For X = 0 To DGV_P12.Rows.Count - 1
            ' A row is copied only when its column 1 value compares equal to "True"; a cell that
            ' was never touched holds Nothing and is skipped.
            If DGV_P12.Rows(X).Cells(1).Value = "True" Then
                Dim P12File As String
                P12File = TxtSourceFolder.Text + "\" & DGV_P12.Rows(X).Cells(0).Value
                ' Files deleted or moved since the search are skipped without an error.
                If My.Computer.FileSystem.FileExists(P12File) Then
                    ' The destination joins the drive text, the target folder, "\" and the
                    ' relative path, with no separator between the first two, so drive "E:\" from
                    ' the drive grid and target "backup" give "E:\backup\certs\a.p12". AllDialogs
                    ' shows the system progress and overwrite dialogs, and DoNothing makes a user
                    ' cancel end that copy without an exception.
                    My.Computer.FileSystem.CopyFile(P12File,
                        TxtSelectedDrive.Text & TxtTargetFolder.Text & "\" & DGV_P12.Rows(X).Cells(0).Value, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                End If

            End If


        Next
        ' Copy file tq6 yang dipilih
        For X = 0 To DGV_TQ6.Rows.Count - 1
            If DGV_TQ6.Rows(X).Cells(1).Value = "True" Then
                Dim Tq6File As String
                Tq6File = TxtSourceFolder.Text + "\" & DGV_TQ6.Rows(X).Cells(0).Value
                If My.Computer.FileSystem.FileExists(Tq6File) Then
                    My.Computer.FileSystem.CopyFile(Tq6File,
                        TxtSelectedDrive.Text & TxtTargetFolder.Text & "\" & DGV_TQ6.Rows(X).Cells(0).Value, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                End If
            End If
        Next

        ' Shown after both loops, whether or not any row was marked.
        MsgBox("Proses selesai")
        Return
    End Sub
    Private Sub DgvDrive_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDrive.CellClick
        ' pilih Drive
        If e.RowIndex > -1 Then
            If e.ColumnIndex < 1 Then


                ' Column 0 holds the drive root, e.g. "E:\", which becomes the start of every
                ' destination path.
                TxtSelectedDrive.Text = DgvDrive.Rows(e.RowIndex).Cells(0).Value.ToString

            End If
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The label list and the drive grid are cleared and refilled on each tick, so any row
        ' selection in DgvDrive is lost every two seconds.
        LstDriveLabel.Items.Clear()
        DgvDrive.AllowUserToAddRows = False
        DgvDrive.Rows.Clear()
        Dim drives() As System.IO.DriveInfo
        drives = System.IO.DriveInfo.GetDrives()
        Dim d As System.IO.DriveInfo

        For Each d In drives

            DgvDrive.Rows.Add(d.RootDirectory)
            ' VolumeLabel throws for a drive that is not ready, such as an empty card reader; the
            ' catch adds a blank entry so the list still has a line for that drive.
            Try
                ' Ram and NoRootDirectory drives fall through every branch and add no label line.
                If d.DriveType = System.IO.DriveType.Removable Then
                    LstDriveLabel.Items.Add(d.RootDirectory.ToString & " - USB - " & d.VolumeLabel.ToString)

                ElseIf d.DriveType = System.IO.DriveType.Network Then
                    LstDriveLabel.Items.Add(d.RootDirectory.ToString & " - Network - " & d.VolumeLabel.ToString)

                ElseIf d.DriveType = System.IO.DriveType.Fixed Then
                    LstDriveLabel.Items.Add(d.RootDirectory.ToString & " - HD - " & d.VolumeLabel.ToString)

                ElseIf d.DriveType = System.IO.DriveType.CDRom Then
                    LstDriveLabel.Items.Add(d.RootDirectory.ToString & " - CD ROM - " & d.VolumeLabel.ToString)
                ElseIf d.DriveType = System.IO.DriveType.Unknown Then
                    LstDriveLabel.Items.Add(d.RootDirectory.ToString & " - Unknown - " & d.VolumeLabel.ToString)

                End If
            Catch ex As Exception
                LstDriveLabel.Items.Add("")
            End Try


        Next
    End Sub

    ''' <summary>
    ''' Repeats the load-time search on demand, then checks the result so the user learns when
    ''' nothing was found or when the folder text did not match.
    ''' </summary>
    Private Sub BtnCari_Click(sender As Object, e As EventArgs) Handles BtnCari.Click
        DGV_P12.AllowUserToAddRows = False
        DGV_P12.Rows.Clear()
        DGV_TQ6.AllowUserToAddRows = False
        DGV_TQ6.Rows.Clear()
        Dim P12Fold As String
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
            TxtSourceFolder.Text + "\", FileIO.SearchOption.SearchAllSubDirectories, "*.p12")
                P12Fold = foundFile
                ' Stores the path relative to the source folder, e.g. "C:\Program Files
                ' (x86)\TrustedQSL\certs\a.p12" becomes "certs\a.p12" ("/" where the platform's
                ' separator is "/", as GetFiles returns it). The copy code rebuilds both
                ' full paths from this value.
                P12Fold = P12Fold.Replace(TxtSourceFolder.Text + IO.Path.DirectorySeparatorChar, "")
                DGV_P12.Rows.Add(P12Fold)

            Next
        Catch ex As Exception

        End Try

        Dim Tq6Fold As String
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
            TxtSourceFolder.Text + "\", FileIO.SearchOption.SearchAllSubDirectories, "*.tq6")

                Tq6Fold = foundFile
                Tq6Fold = Tq6Fold.Replace(TxtSourceFolder.Text + IO.Path.DirectorySeparatorChar, "")
                DGV_TQ6.Rows.Add(Tq6Fold)
            Next
        Catch ex As Exception

        End Try
        Try
            ' If the first name still holds ":", the folder prefix was not stripped, so the
            ' typed folder text differs from the path GetFiles returned. The tq6 grid is checked,
            ' or the p12 grid when it has no tq6 file; when both are empty, Rows(0) throws, which
            ' shows the not-found message.
            If If(DGV_TQ6.Rows.Count > 0, DGV_TQ6, DGV_P12).Rows(0).Cells(0).Value.ToString.IndexOf(":") > -1 Then

                MsgBox("Teks Folder LOTW harus sama persis dengan aslinya")
            End If
        Catch ex As Exception
            MsgBox("Pada folder tersebut tidak ditemukan file p12 atau tq6")
        End Try
    End Sub
End Class
