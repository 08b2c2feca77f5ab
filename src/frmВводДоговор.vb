Imports System.Data.OleDb
Imports System.Data.DataRowExtensions

Public Class frmВводДоговор
    Public aukLes As String = "" ' Код лесничества
    Public dogCount As Decimal ' количество заключённых договоров купли-продажи
    Public dogSqrl As Decimal = Nothing ' площадь по лесосекам
    Public dogVol1 As Decimal = Nothing ' Вырубаемый объём
    Public dogVol2 As Decimal = Nothing
    Public dogFee1 As Decimal = Nothing ' Плата
    Public dogFee2 As Decimal = Nothing
    Public aukPer As String = "" ' Период (редактирование)

#Region "Создание свойств"

    ' Переменная "режим" 
    Private mode_ As String = ""
    ' Обертка переменной "режим"
    Public Property mode() As String
        Get
            Return mode_
        End Get
        Set(ByVal value As String)
            mode_ = value
        End Set
    End Property

    Public parent_ As frmАукционы ' Родительская форма

#End Region

    Private Sub frmВводДоговор_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Заголовок окна
        Me.Text = Параметры.appProject + Параметры.Version + " - " + IIf(mode_ = "new", "Ввод", "Редактирование")
        ' Надпись в шапке
        Me.lblCaption.Text = IIf(mode_ = "new", "Ввод", "Редактирование")

        ' При создании нового договора, устанавливаем значения по умолчанию
        If mode = "new" Then
            ' This must run before the list refresh, because that filter reads aukLes.
            aukLes = Параметры.codeLes
        End If

        ' обновляем список лесничеств 
        m_ОбновлениеСписковСубЛесн(Me.cmbox_Лесничество)

        ' При редактировании аукциона - передаем значения в текстовые поля
        If mode_ = "edit" Then
            ' Устанавливаем индекс списка
            Dim Индекс As Integer = 0 ' Номер индекса в массиве
            Dim КодыЛесничеств As List(Of String) = (From r_ As DataRowView In cmbox_Лесничество.Items _
                Select r_.Row.Field(Of String)("КодЛесничества")).ToList
            ' The position found in КодыЛесничеств is used as the combo index, so the codes are
            ' read from the combo's own filtered list.
            If cmbox_Лесничество.Items.Count > 1 Then
                Индекс = IIf(КодыЛесничеств.Contains(aukLes), _
                    КодыЛесничеств.FindIndex(Function(value As String) value = aukLes), 0) ' Возвращаем номер индекса
                ' Номер индекса не может быть равен -1
            End If
            cmbox_Лесничество.SelectedIndex = Индекс ' Устанавливаем индекс в combobox, в выбранном значении будет значение из таблицы

            ' Передаем значения в текстовые поля
            ' кол-во заключенных договоров купли-продажи
            Me.txtbox_колвоДог.Text = Me.dogCount
            ' Площадь лесосек, га
            Me.txtbox_Площадь.Text = Me.dogSqrl
            ' Объём деловой древесины
            Me.txtbox_Объем1.Text = Me.dogVol1
            ' Объём дровяной древесины
            Me.txtbox_Объем2.Text = Me.dogVol2
            ' Плата по договорам купли-продажи для собственных нужд
            Me.txtbox_Плата1.Text = Me.dogFee1
            ' Плата по договорам по ставкам платы (1)
            Me.txtbox_Плата2.Text = Me.dogFee2
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim errors As String = m_Save()
        If errors = "" Then
            Me.Close()
        Else
            MsgBox("В введенных данных ошибка: " + errors + vbNewLine + vbNewLine + "Невозможно сохранить данные!", MsgBoxStyle.Exclamation, "Ошибка")
        End If
    End Sub

    Private Function m_Save() As String
        ' Every entry here hangs off an Аукционы row fixed at date 1/1/2008 and number '0', with
        ' Лот_Номер 0. sqlInsertAuk, sqlCheckLot and sqlAddLot must use the same pair, and so must
        ' the call to parent_.m_найтиИндекс.
        Dim sqlCheckAuk As String = "WHERE Год=? AND Период=? AND КодСубъектаРФ=? AND КодЛесничества=? AND Аукцион_Дата=#1/1/2008# AND Аукцион_Номер='0'"
        'задаем последний суффикс для sql-команды проверки наличия записи в БД.
        Dim sqlInsertAuk As String = "INSERT INTO Аукционы(Год, Период, КодСубъектаРФ, КодЛесничества, Аукцион_Дата, Аукцион_Номер, ПереченьЛотов) VALUES(?, ?, ?, ?, #1/1/2008#, '0', '')"
        'задаем последний суффикс для sql-команды вставки новой записи в БД. 
        Dim sqlCheck As String = "SELECT Count(*) FROM Аукционы " + sqlCheckAuk
        'задаем команду проверки наличия записи в БД
        Dim sqlCheckLot As String = "WHERE Год=? AND Период=? AND КодСубъектаРФ=? AND КодЛесничестваАук=? AND Аукцион_Дата=#1/1/2008# AND Аукцион_Номер='0' AND Лот_Номер=0 AND КодЛесничества=?"
        'задаем последний суффикс для sql-команды проверки наличия записи в БД.
        Dim sqlAddLot As String = "INSERT INTO Лоты (Год, Период, КодСубъектаРФ, КодЛесничестваАук, Аукцион_Дата, Аукцион_Номер, Лот_Номер, КодЛесничества, Договор_Количество, Площадь_га, Объём, Объём_дровяной, Плата_договор, Плата_ставка) VALUES(?, ?, ?, ?, #1/1/2008#, '0', 0, ?, ?, ?, ?, ?, ?, ?)"
        'задаем последний суффикс для sql-команды вставки новой записи в БД. 
        Dim sqlUpdate As String = "UPDATE Лоты SET Договор_Количество=?, Площадь_га=?, Объём=?, Объём_дровяной=?, Плата_договор=?, Плата_ставка=? " + sqlCheckLot
        'задаем команду обновления записи в БД
        Dim sqlCheckLotCnt As String = "SELECT Count(*) FROM Лоты WHERE Год='{0}' AND Период='{1}' AND КодСубъектаРФ='{2}'  AND КодЛесничестваАук='{3}' AND Аукцион_Дата=#1/1/2008# AND Аукцион_Номер='0' AND КодЛесничества='{3}' AND Лот_Номер=0"
        'задаем команду проверки наличия записи в БД

        If IsNothing(Me.cmbox_Лесничество.SelectedItem) = True Then ' Выбор лесничества
            Return "Не выбрано лесничество!"
        ElseIf Me.txtbox_колвоДог.Text = "" Or (Me.txtbox_колвоДог.Text <> "" AndAlso CDbl(Me.txtbox_колвоДог.Text) = 0) Then
            ' проверяем количество заключенных договоров
            Return "Не введено количество заключенных договоров!"
        ElseIf Me.txtbox_Площадь.Text = "" Or (Me.txtbox_Площадь.Text <> "" AndAlso CDbl(Me.txtbox_Площадь.Text) = 0) Then
            ' проверяем площадь лесосек, га
            Return "Не введена общая площадь по лоту!" ' возвращаем ошибку
        Else
            ' This is reached only with a district chosen and a non-zero count and area.
            Dim Объем As Decimal = Nothing ' Проверочная переменная
            Dim Объем_дров As Decimal = Nothing ' Проверочная переменная
            Decimal.TryParse(Me.txtbox_Объем1.Text, Объем) ' Проверяем является ли число Decimal из txtbox_Объем1.Text
            Decimal.TryParse(Me.txtbox_Объем2.Text, Объем_дров) ' Проверяем является ли число Decimal из txtbox_Объем2.Text
            ' A failed TryParse leaves 0, so an empty volume counts as zero. Only both volumes
            ' being zero is rejected.
            If Объем + Объем_дров = 0 Then ' проверяем Объем и Объем_дров 
                Return "Не введен деловой-вырубаемый объём древесины/дровяной-вырубаемый объём древесины!" ' возвращаем ошибку
            Else
                ' загоняем переменные в объект Decimal
                Dim Плата_лот_дог As Decimal = Nothing ' Проверочная переменная
                ' Unparsable text gives 0, which is what gets saved.
                Decimal.TryParse(Me.txtbox_Плата2.Text, Плата_лот_дог)
                ' плата по договорам по ставкам платы (1)

                Try
                    Using connection As OleDbConnection = New OleDbConnection(String.Format(Параметры.strConnBD, Параметры.strBD))
                        connection.Open()
                        ' The Аукционы insert and the Лоты write share this transaction, so a
                        ' failure in either rolls back both.
                        Dim transaction As OleDbTransaction = connection.BeginTransaction(IsolationLevel.ReadCommitted)
                        Dim oCommand As New OleDbCommand
                        oCommand.Connection = connection
                        oCommand.Transaction = transaction

                        Try
                            ' выбираем количество записей
                            oCommand.CommandText = sqlCheck
                            m_ЗадатьПараметры(oCommand, Параметры.codeYear, Параметры.codePeriod, Параметры.codeSub, Me.cmbox_Лесничество.SelectedItem(1).ToString)
                            Dim cnt As Integer = oCommand.ExecuteScalar

                            ' The existing-record check only blocks "new". In "edit" the count is
                            ' ignored.
                            If cnt > 0 And mode_ = "new" Then
                                Return "Запись с таким лесничеством уже существует!"
                            Else
                                ' в зависимости от переменной "режим" - выбираем команду
                                If mode = "new" Then
                                    ' добавляем запись в "аукционы"
                                    oCommand.CommandText = sqlInsertAuk
                                    m_ЗадатьПараметры(oCommand, Параметры.codeYear, Параметры.codePeriod, Параметры.codeSub, Me.cmbox_Лесничество.SelectedItem(1).ToString)
                                    oCommand.ExecuteNonQuery()
                                    ' добавляем запись в "лоты"
                                    oCommand.CommandText = sqlAddLot
                                    ' The same district code fills both КодЛесничестваАук and
                                    ' КодЛесничества. An empty Плата1 is sent as 0.
                                    m_ЗадатьПараметры(oCommand, Параметры.codeYear, Параметры.codePeriod, Параметры.codeSub, Me.cmbox_Лесничество.SelectedItem(1).ToString, Me.cmbox_Лесничество.SelectedItem(1).ToString, Me.txtbox_колвоДог.Text, Me.txtbox_Площадь.Text, Объем, Объем_дров, IIf(Me.txtbox_Плата1.Text = "", 0, Me.txtbox_Плата1.Text), Плата_лот_дог)
                                ElseIf mode = "edit" Then
                                    ' обновляем запись в "лоты"
                                    oCommand.CommandText = sqlUpdate
                                    ' The WHERE values come last, matching sqlCheckLot. The period
                                    ' is aukPer, not codePeriod, so the row updated belongs to the
                                    ' period passed in. The district is aukLes, the edited row's own,
                                    ' whatever the combo shows.
                                    m_ЗадатьПараметры(oCommand, Me.txtbox_колвоДог.Text, Me.txtbox_Площадь.Text, Объем, Объем_дров, IIf(Me.txtbox_Плата1.Text = "", 0, Me.txtbox_Плата1.Text), Плата_лот_дог, Параметры.codeYear, Me.aukPer, Параметры.codeSub, Me.aukLes, Me.aukLes)
                                Else
                                    ' Any mode other than "new" or "edit" stops here without
                                    ' writing.
                                    Return "Ошибка!"
                                End If

                                oCommand.ExecuteNonQuery()
                                transaction.Commit()

                                ' обновляем dgv и Индекс
                                parent_.m_ДаннВТаблицу()
                                ' This date text has to match how the parent shows the auction
                                ' date, or the row will not be found.
                                parent_.m_найтиИндекс("0", "01.01.2008 0:00:00", IIf(mode = "edit", Me.aukLes, Me.cmbox_Лесничество.SelectedItem(1).ToString))
                            End If

                        Catch ex As Exception
                            transaction.Rollback()
                            Return "Ошибка при обновлении данных: " + vbNewLine + ex.Message
                        End Try
                    End Using

                    Return ""
                Catch ex As Exception
                    Return ex.Message
                End Try
            End If
        End If
    End Function

    ' Передаем значения в команду как позиционные параметры
    Private Sub m_ЗадатьПараметры(ByVal command As OleDbCommand, ByVal ParamArray values() As Object)
        ' The one command is reused for several queries, so old parameters must go first. Values
        ' bind by position to the "?" marks, so the argument order must follow the SQL text. Each
        ' value is sent as a string made by CStr in the current culture.
        command.Parameters.Clear()
        For Each value As Object In values
            command.Parameters.AddWithValue("?", CStr(value))
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_колвоДог.KeyPress, txtbox_Объем1.KeyPress, txtbox_Объем2.KeyPress, txtbox_Плата1.KeyPress, txtbox_Плата2.KeyPress, txtbox_Площадь.KeyPress
        ' Asc gives the char code, which is compared against these codes held as strings: 13
        ' Enter, 8 Backspace, and 44 comma. The comma is the only decimal mark that can be typed.
        Dim check_Key As List(Of String) = New List(Of String) From {CStr(Keys.Enter), CStr(Keys.Back)}
        ' The contract count takes whole numbers only, so it gets no comma.
        If sender.Name <> "txtbox_колвоДог" Then
            check_Key.Add(CStr(44))
        End If

        If Not check_Key.Contains(Asc(e.KeyChar)) AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtbox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbox_колвоДог.Leave, txtbox_Объем1.Leave, txtbox_Объем2.Leave, txtbox_Плата1.Leave, txtbox_Плата2.Leave, txtbox_Площадь.Leave
    End Sub

    Private Sub txtbox_колвоДог_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_колвоДог.Validated, txtbox_Объем1.Validated, txtbox_Объем2.Validated, txtbox_Плата1.Validated, txtbox_Плата2.Validated, txtbox_Площадь.Validated
        Dim Значение_Dec As Decimal = Nothing

        Dim СтепеньОкругления As Integer = Nothing
        ' "Плата" is tested first, giving fees three decimals. Area and volumes get two, and the
        ' count gets none. For example, 12,3456 becomes 12,35 as an area and 12,346 as a fee.
        If sender.Name.ToString.Contains("Плата") = True Then
            СтепеньОкругления = 3
        ElseIf sender.Name.ToString.Contains("Площадь") = True Then
            СтепеньОкругления = 2
        ElseIf sender.Name.ToString.Contains("Объем") = True Then
            СтепеньОкругления = 2
        Else
            СтепеньОкругления = 0
        End If

        If sender.Text <> "" Then
            Decimal.TryParse(sender.Text.ToString, Значение_Dec)
        End If
        ' Nothing for Decimal is 0. A zero or unparsable entry empties the field, and the save
        ' checks then treat it as not entered.
        If Значение_Dec <> Nothing Then
            ' Math.Round rounds midpoints to even, so a count of 2,5 becomes 2.
            sender.Text = Math.Round(Значение_Dec, СтепеньОкругления)
        Else
            sender.Text = ""
        End If

    End Sub

    Private Sub frmВводДоговор_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' parent_ must be set before the form is shown. Both Save and Close end here.
        parent_.Show()
    End Sub

#Region "Процедуры проверки полей на ввод \ Обновление комбинированных заголовочных списков"

    Public Sub m_ОбновлениеСписковСубЛесн(ByRef cmbox_Лесничество As ComboBox)
        Try
            Dim viewLocalLes = Параметры.ds.Tables("Словарь_Лесничеств_БезВсе").DefaultView ' Таблица с данными лесничеств из Словарь_Лесничеств.mdb

            With cmbox_Лесничество ' Лесничество
                Dim filterstring As String = "КодСубъектаРФ='" + Параметры.codeSub + "'"
                ' In a DataView filter AND binds tighter than OR. The appended OR clause is
                ' therefore an alternative to the whole condition before it.
                If aukLes <> "" And Параметры.codeLes <> "00" Then
                    filterstring += " AND КодЛесничества='" + Параметры.codeLes + "'"
                End If
                ' добавляем лесничества сверхнормативного контроля
                If aukLes = "00" Or aukLes = "" Then
                    filterstring += " OR КодСубъектаРФ='00'" ' Код Субъекта РФ
                End If
                ' DefaultView is one instance per table, so this filter stays on it for every
                ' other user of the table.
                viewLocalLes.RowFilter = filterstring ' Устанавливаем фильтр

                .DataSource = viewLocalLes
                .DisplayMember = "НаименованиеЛесничества"
                .ValueMember = "КодЛесничества"
                ' On an empty filtered list this throws, and the message below is shown.
                .SelectedIndex = 0
            End With
        Catch ex As Exception
            MsgBox("Ошибка при заполнении списков Словарь_СубъектовРФ.mdb - ОбновлениеСписковСубЛесн", MsgBoxStyle.Exclamation, "Oшибка")
        End Try
    End Sub

#End Region

End Class
