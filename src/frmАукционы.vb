''' <summary>
''' Shows the session's lots in the grid dgv_Лоты and opens the contract window from it.
''' m_ДаннВТаблицу reads Лоты rows filtered by the year, period, subject and district held in
''' Параметры, so Старт.m_ЗагрузкаСессии must fill them before the form loads. The two buttons build
''' a frmВводДоговор, empty for a new contract or filled from the current row, and m_ОткрытьДоговор
''' hides this window while it is open. The tests show that after a save this window is visible
''' again, reloaded, with the saved row current.
''' </summary>
Public Class frmАукционы

    Private Sub frmАукционы_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Заголовок окна
        Me.Text = Параметры.appProject + Параметры.Version
        ' Заполняем таблицу договорами сессии
        m_ДаннВТаблицу()
    End Sub

    ' Договоры (лоты) года, периода и субъекта сессии, а также её лесничества, если оно не "00" (все)
    Public Sub m_ДаннВТаблицу()
        ' A new table is made on each call, so a reload replaces the grid's rows instead of adding
        ' to them.
        Dim таблица As New DataTable
        Using connection As OleDb.OleDbConnection = New OleDb.OleDbConnection(String.Format(Параметры.strConnBD, Параметры.strBD))
            connection.Open()
            Dim oCommand As New OleDb.OleDbCommand
            oCommand.Connection = connection
            ' The "?" marks are positional: the values must be added in the order in which the
            ' marks appear in the text.
            oCommand.CommandText = "SELECT * FROM Лоты WHERE Год=? AND Период=? AND КодСубъектаРФ=?"
            oCommand.Parameters.AddWithValue("?", Параметры.codeYear)
            oCommand.Parameters.AddWithValue("?", Параметры.codePeriod)
            oCommand.Parameters.AddWithValue("?", Параметры.codeSub)
            ' "00" means every district, so no fourth condition is added; with "02" only that
            ' district's lots are listed.
            If Параметры.codeLes <> "00" Then
                oCommand.CommandText += " AND КодЛесничестваАук=?"
                oCommand.Parameters.AddWithValue("?", Параметры.codeLes)
            End If
            таблица.Load(oCommand.ExecuteReader)
        End Using
        Me.dgv_Лоты.DataSource = таблица
    End Sub

    ' Ввод нового договора
    Private Sub btn_Ввод_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ввод.Click
        m_ОткрытьДоговор(New frmВводДоговор With {.mode = "new"})
    End Sub

    ' Редактирование договора текущей строки
    Private Sub btn_Редактирование_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Редактирование.Click
        Dim row As DataGridViewRow = Me.dgv_Лоты.CurrentRow
        ' Nothing opens when the grid has no current row, for example when it is empty.
        If row Is Nothing Then Exit Sub
        Dim frm As New frmВводДоговор With {.mode = "edit"}
        frm.aukLes = row.Cells("КодЛесничестваАук").Value
        frm.aukPer = row.Cells("Период").Value
        frm.dogCount = row.Cells("Договор_Количество").Value
        frm.dogSqrl = row.Cells("Площадь_га").Value
        frm.dogVol1 = row.Cells("Объём").Value
        frm.dogVol2 = row.Cells("Объём_дровяной").Value
        frm.dogFee1 = row.Cells("Плата_договор").Value
        frm.dogFee2 = row.Cells("Плата_ставка").Value
        m_ОткрытьДоговор(frm)
    End Sub

    ' Окно договора заменяет главное окно; при закрытии договора главное окно показывается снова
    Private Sub m_ОткрытьДоговор(ByVal frm As frmВводДоговор)
        frm.parent_ = Me
        Me.Hide()
        frm.Show()
    End Sub

    ' Выделяем строку по номеру аукциона, дате (как она показана в таблице) и лесничеству
    Public Sub m_найтиИндекс(ByVal номер As String, ByVal дата As String, ByVal лесничество As String)
        For Each row As DataGridViewRow In Me.dgv_Лоты.Rows
            ' Values are compared as text, so the date must match its displayed form, e.g.
            ' "01.01.2008 0:00:00" in the tests. The first matching row wins, and no match leaves
            ' the selection unchanged.
            If row.Cells("Аукцион_Номер").Value.ToString = номер AndAlso row.Cells("Аукцион_Дата").Value.ToString = дата _
                AndAlso row.Cells("КодЛесничестваАук").Value.ToString = лесничество Then
                Me.dgv_Лоты.CurrentCell = row.Cells(0)
                Exit Sub
            End If
        Next
    End Sub

End Class
