' Installer action that, on install, creates a folder under the user's Documents and, in trial
' mode, writes a hidden file holding an expiry time fourteen days ahead as ticks; Rollback and
' Uninstall just defer to the base class.
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.IO

<RunInstaller(True)> Public Class InstallerActionsAPA3
    Inherits Installer

    Private ReadOnly ProductName As String = "GradeAssist41.txt"
    Private ReadOnly Trial As Boolean = True


    Private Sub MyInstaller_Committed() Handles Me.Committed

    End Sub

    Private Sub MyInstaller_Committing() Handles Me.Committing

    End Sub

    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)

        MyBase.Install(stateSaver)

        Dim WorkingDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Veldafen, Inc\"
        Dim m_date As Date

        If Not Directory.Exists(WorkingDirectory) Then Directory.CreateDirectory(WorkingDirectory)

        If Trial Then
            ' WorkingDirectory now holds the full file path, not the folder.
            WorkingDirectory &= ProductName
            ' An existing file is left as is, so reinstalling does not push the expiry date back.
            If Not File.Exists(WorkingDirectory) Then
                Dim sr As New StreamWriter(WorkingDirectory, True)
                m_date = Date.Now.AddDays(14)
                ' Ticks are 100-nanosecond units since year 1, written as one decimal line.
                sr.WriteLine(m_date.Ticks)
                sr.Close()
                File.SetAttributes(WorkingDirectory, FileAttributes.Hidden)
            End If
        End If

    End Sub
    Public Overrides Sub Rollback(ByVal savedState As System.Collections.IDictionary)
        MyBase.Rollback(savedState)

    End Sub
    Public Overrides Sub Uninstall(ByVal savedState As System.Collections.IDictionary)
        MyBase.Uninstall(savedState)

    End Sub

End Class
