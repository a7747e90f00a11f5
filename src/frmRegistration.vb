Imports System.IO

''' <summary>
''' Takes a name and code for the complete suite, checked with TestReg as frmTitle.GetINFO checks
''' it, or for one activity, checked with the activity's button name as frmTitle.MakeButtons
''' checks the records of buttons.dbf. A code that passes is stored where frmTitle reads it at the
''' next start; any other code is refused and nothing is written. A licensed copy shows its
''' licence instead.
''' </summary>
Public Class frmRegistration

    Private Sub frmRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = My.Resources.AMS_Back1
        If FullRegged Then
            Me.Text = "License Information"
            lblIntro.Text = "Thank you for registering ActivityMaker Vocabulary Suite."
            lblLicensed.Text = "Registered to: " & RegUserName & vbLf & "License: " & LicenseType
            lblLicensed.Visible = True
            grpSuite.Visible = False
            grpActivity.Visible = False
            Exit Sub
        End If
        cmbActivity.Items.Clear()
        For Each Name As String In File.ReadAllLines(My.Application.Info.DirectoryPath & "\data\buttons.dat", System.Text.Encoding.Default)
            If Trim(Name) <> "" And Name <> "-" Then cmbActivity.Items.Add(Name)
        Next
        cmbActivity.SelectedIndex = 0
    End Sub

    Private Sub Refuse()
        MsgBox("Unrecognized registration code. Please re-enter the registration information exactly as it was sent by the author. Note that the code is case-sensitive.")
    End Sub

    Private Sub btnSuite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuite.Click
        RegCheck = False
        Call TestReg(Trim(txtSuiteName.Text), "AMVSuite", Trim(txtSuiteCode.Text))
        If Not RegCheck Then
            Refuse()
            Exit Sub
        End If
        ChangeDatFile(1, Trim(txtSuiteName.Text))
        ChangeDatFile(2, Trim(txtSuiteCode.Text))
        MsgBox("Thank you for registering! Please restart the program to unlock every activity.")
        Me.Close()
    End Sub

    Private Sub btnActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivity.Click
        RegCheck = False
        Call TestReg(Trim(txtActivityName.Text), cmbActivity.Text, Trim(txtActivityCode.Text))
        If Not RegCheck Then
            Refuse()
            Exit Sub
        End If
        ' buttons.dbf holds one record a button; the record of this activity gets the name and code.
        Dim DbfPath As String = My.Application.Info.DirectoryPath & "\data\buttons.dbf"
        Dim Records As New List(Of GameInfoType)
        Dim Record As New GameInfoType
        Dim fNum As Integer = FreeFile()
        FileOpen(fNum, DbfPath, OpenMode.Binary)
        Do While Not EOF(fNum)
            FileGet(fNum, Record)
            If Record.GName = cmbActivity.Text Then
                Record.GUname = Trim(txtActivityName.Text)
                Record.GRegCode = Trim(txtActivityCode.Text)
            End If
            Records.Add(Record)
        Loop
        FileClose(fNum)
        File.Delete(DbfPath)
        FileOpen(fNum, DbfPath, OpenMode.Binary)
        For Each Saved As GameInfoType In Records
            FilePut(fNum, Saved)
        Next
        FileClose(fNum)
        MsgBox("Thank you for registering " & cmbActivity.Text & "! Please restart the program to unlock it.")
        Me.Close()
    End Sub

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        Me.Close()
    End Sub
End Class
