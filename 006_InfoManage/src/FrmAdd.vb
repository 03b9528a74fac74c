''' <summary>
''' Adds a new player row to the PlayerInfo table and lets the user choose a face image by stepping
''' through numbered bitmaps. The Up and Down buttons keep faceNo between 1 and 85 and load the
''' matching file from the face folder. The add button writes the face number only if one was
''' chosen. On success it sets the shared Updateflag and disposes the form.
''' </summary>
Public Class FrmAdd
    ''' <summary>
    ''' Zero means no face has been picked yet; the first Up click moves it to 1.
    ''' </summary>
    Dim faceNo As Integer = 0

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

   Private Sub BtAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAdd.Click
        Call OpenDatabase()
        ' Single quotes in the name are doubled so the name can sit inside the SQL string literal.
        InfoSQL = "select * from PlayerInfo where (球员姓名= '" + Replace(TxtName.Text, "'", "''") + "')"
        InfoRec = InfoDb.OpenRecordset(InfoSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' EOF means no row has this exact name, so the insert goes ahead; otherwise the duplicate
        ' message is shown.
        If (InfoRec.EOF = True) Then
            InfoRec.AddNew()
            If (Trim(Me.TxtName.Text) = "") Then
                MsgBox("球员姓名不能为空", vbOKOnly, "信息框")
                Exit Sub
            Else : InfoRec.Fields(0).Value = TxtName.Text
            End If
            If RbtMale.Checked = True Then
                InfoRec.Fields(1).Value = "男"
            Else
                InfoRec.Fields(1).Value = "女"
            End If
            ' Field 2 is left untouched; field 3 gets the face number as text, for example "12".
            If faceNo <> 0 Then
                InfoRec.Fields(3).Value = Me.faceNo.ToString
            End If
            InfoRec.Fields(4).Value = Me.TxtTeam.Text
            InfoRec.Fields(5).Value = Me.TxtCell.Text
            InfoRec.Fields(6).Value = Me.TxtPhone.Text
            InfoRec.Fields(7).Value = Me.TxtSpecial.Text
            InfoRec.Update()
        Else
            MsgBox("这个球员已存在了，请重新输入球员姓名。", vbOKOnly, "信息框")
            Exit Sub
        End If
        Updateflag = True
        Me.Dispose()
    End Sub

    Private Sub BtClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClose.Click
        Me.Dispose()
    End Sub

    Private Sub BtUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtUp.Click
        Me.faceNo = Me.faceNo + 1
        ' Clicking Up at 85 raises faceNo to 86, which is clamped back to 85 and disables the
        ' button without reloading the image.
        If Me.faceNo > 85 Then
            Me.BtUp.Enabled = False
            Me.faceNo = 85
        Else
            Me.BtDown.Enabled = True
            ImagPath = Application.StartupPath & "/face/" & Me.faceNo.ToString & ".bmp"
            Dim bitMap As Bitmap = CType(System.Drawing.Image.FromFile(ImagPath), Bitmap)
            ' Disposing the previous image releases the file Image.FromFile keeps open.
            If Me.PbFace.Image IsNot Nothing Then Me.PbFace.Image.Dispose()
            Me.PbFace.Image = bitMap
        End If
    End Sub

    Private Sub BtDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDown.Click
        Me.faceNo = Me.faceNo - 1
        ' Mirrors BtUp: clicking Down at 1 clamps faceNo back to 1 and disables the button.
        If Me.faceNo < 1 Then
            Me.BtDown.Enabled = False
            Me.faceNo = 1
        Else
            Me.BtUp.Enabled = True
            ImagPath = Application.StartupPath & "/face/" & Me.faceNo.ToString & ".bmp"
            Dim bitMap As Bitmap = CType(System.Drawing.Image.FromFile(ImagPath), Bitmap)
            If Me.PbFace.Image IsNot Nothing Then Me.PbFace.Image.Dispose()
            Me.PbFace.Image = bitMap
        End If
    End Sub
End Class
