''' <summary>
''' Builds a filter from the four search boxes, stores it in the InWaMaterialMessage form's SQLStr
''' and enables that form's Timer1, then closes itself.
''' </summary>
Public Class InWaMaterialFind
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)
    Dim SQLStr As String = "1=1"

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Reset so earlier searches don't accumulate.
        SQLStr = "1=1"
        ' A non-empty box adds a substring LIKE on its column; doubling single quotes keeps typed
        ' apostrophes inside the literal.
        If Trim(MaterialID.Text) <> "" Then SQLStr = SQLStr + "And 编号 like '%" + Replace(Trim(MaterialID.Text), "'", "''") + "%'"
        If Trim(MaterialName.Text) <> "" Then SQLStr = SQLStr + "And 名称 like '%" + Replace(Trim(MaterialName.Text), "'", "''") + "%'"
        If Trim(TradeMark.Text) <> "" Then SQLStr = SQLStr + "And 品牌 like '%" + Replace(Trim(TradeMark.Text), "'", "''") + "%'"
        If Trim(Model.Text) <> "" Then SQLStr = SQLStr + "And 型号 like '%" + Replace(Trim(Model.Text), "'", "''") + "%'"
        Access.InWaMaterialMessage.SQLStr = SQLStr
        Access.InWaMaterialMessage.Timer1.Enabled = True
        Me.Close()
    End Sub
End Class
