''' <summary>
''' Shows one player's record read-only, then lets the user edit sex, team, phones, specialty and
''' avatar, or delete the record. Load queries PlayerInfo by the name already placed in TxtName,
''' keeps the record set in rec and fills the controls from fields 1 and 3 to 7. Edit unlocks every
''' input except the name, and Update reopens the record by name, writes the inputs back and locks
''' them again. Up and Down step faceNo through the avatar images. Delete and Update both set
''' Updateflag.
''' </summary>
Public Class FrmBasicInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero means no avatar has been picked yet; Up and Down seed it from field 3 on their first
    ''' click, and Update writes field 3 only when it is nonzero.
    ''' </summary>
    Dim faceNo As Integer = 0

    ''' <summary>
    ''' This player's record set. InfoRec is shared: another form or the list's rebuild replaces it.
    ''' </summary>
    Dim rec As DAO.Recordset

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FrmBasicInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        OpenDatabase()
        ' Doubling single quotes keeps the name inside the literal, so a'b becomes 'a''b'; TxtName
        ' must already hold the name when the form loads.
        InfoSQL = "select * from PlayerInfo where (球员姓名= '" & TxtName.Text.Replace("'", "''") & "')"
        InfoRec = InfoDb.OpenRecordset(InfoSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        rec = InfoRec
        ' Any stored value other than 男 checks the female button.
        If InfoRec.Fields(1).Value.ToString = "男" Then
            RbtMale.Checked = True
        Else
            RbtFemale.Checked = True
        End If
        RbtFemale.Enabled = False
        RbtMale.Enabled = False
        TxtName.Enabled = False
        TxtTeam.Enabled = False
        TxtPhone.Enabled = False
        TxtCell.Enabled = False
        TxtSpecial.Enabled = False

        TxtTeam.Text = InfoRec.Fields(4).Value.ToString
        TxtCell.Text = InfoRec.Fields(5).Value.ToString
        TxtPhone.Text = InfoRec.Fields(6).Value.ToString
        TxtSpecial.Text = InfoRec.Fields(7).Value.ToString
        ' Field 3 holds the avatar number, so a stored 5 loads face/5.bmp.
        ImagPath = Application.StartupPath & "/face/" & InfoRec.Fields(3).Value.ToString & ".bmp"
        Dim faceImg As Bitmap
        faceImg = Bitmap.FromFile(ImagPath)
        PbFace.Image = faceImg
        Me.Text = "这是" & TxtName.Text & "的信息"
    End Sub

    Private Sub BtEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEdit.Click
        BtUpdate.Enabled = True
        RbtFemale.Enabled = True
        RbtMale.Enabled = True
        TxtName.Enabled = False
        TxtSpecial.Enabled = True
        TxtPhone.Enabled = True
        TxtCell.Enabled = True
        TxtTeam.Enabled = True
        BtUp.Enabled = True
        BtDown.Enabled = True
    End Sub

    Private Sub BtDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDelete.Click

        ' The form is disposed either way.
        If MsgBox("确定删除信息吗?", MsgBoxStyle.OkCancel, "信息框") = MsgBoxResult.Ok Then
            ' Deletes through rec, the record set opened at load, not through InfoRec.
            rec.Delete()
            Updateflag = True
        End If
        Me.Dispose()
    End Sub

    Private Sub BtUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtUpdate.Click
        ' Reopens the record by name instead of using rec; the name box stays disabled, so this
        ' finds the player loaded at startup.
        InfoSQL = "select * from PlayerInfo where (球员姓名= '" & TxtName.Text.Replace("'", "''") & "')"
        InfoRec = InfoDb.OpenRecordset(InfoSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        InfoRec.Edit()
        If RbtMale.Checked = True Then
            InfoRec.Fields(1).Value = "男"
        Else
            InfoRec.Fields(1).Value = "女"
        End If
        If faceNo <> 0 Then
            InfoRec.Fields(3).Value = faceNo.ToString
        End If
        InfoRec.Fields(7).Value = TxtSpecial.Text
        InfoRec.Fields(6).Value = TxtPhone.Text
        InfoRec.Fields(5).Value = TxtCell.Text
        InfoRec.Fields(4).Value = TxtTeam.Text
        InfoRec.Update()


        RbtFemale.Enabled = False
        RbtMale.Enabled = False
        TxtName.Enabled = False
        TxtSpecial.Enabled = False
        TxtPhone.Enabled = False
        TxtCell.Enabled = False
        TxtTeam.Enabled = False
        BtUp.Enabled = False
        BtDown.Enabled = False
        ' Marks that stored data has changed.
        Updateflag = True
        BtUpdate.Enabled = False
    End Sub

    Private Sub BtClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClose.Click
        Me.Dispose()
    End Sub

    Private Sub BtUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtUp.Click
        If faceNo = 0 Then
            ' Avatars are face\1.bmp to face\85.bmp. For example, a stored 5 shows 6.bmp on the
            ' first Up click.
            faceNo = Int(rec.Fields(3).Value)
        End If
        faceNo = faceNo + 1

        ' From 85 a click gives 86, which is set back to 85 with Up disabled and the picture
        ' unchanged.
        If faceNo > 85 Then
            BtUp.Enabled = False
            faceNo = 85

        Else

            ' Stepping up means a lower number exists again, so Down is re-enabled.
            BtDown.Enabled = True
            ImagPath = Application.StartupPath & "/face/" & faceNo.ToString & ".bmp"
            Dim faceImg As Bitmap
            faceImg = Bitmap.FromFile(ImagPath)
            ' Releases the previous bitmap before the new one takes its place.
            PbFace.Image.Dispose()
            PbFace.Image = faceImg
        End If


    End Sub

    Private Sub BtDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDown.Click
        If faceNo = 0 Then
            faceNo = Int(rec.Fields(3).Value)
        End If
        faceNo = faceNo - 1
        ' Mirrors Up: below 1 disables Down, holds faceNo at 1 and leaves the picture as it is.
        If faceNo < 1 Then

            BtDown.Enabled = False
            faceNo = 1
        Else

            ' Stepping down means a higher number exists again, so Up is re-enabled.
            BtUp.Enabled = True

            ImagPath = Application.StartupPath & "/face/" & faceNo.ToString & ".bmp"
            Dim faceImg As Bitmap
            faceImg = Bitmap.FromFile(ImagPath)
            PbFace.Image.Dispose()
            PbFace.Image = faceImg

        End If

    End Sub
End Class
