''' <summary>
''' Drives the main window and the contract window through their buttons against a fresh temporary
''' database, then checks what reached Аукционы and Лоты with direct SQLite queries. It also checks
''' the messages returned by the private m_Save, key filtering and rounding on leaving a field.
''' Expected numbers such as "12,5" assume a culture whose decimal separator is a comma.
''' </summary>
Public Class ДоговорTests

    ''' <summary>
    ''' The typeof() columns give SQLite's storage class, so the tests can see that comma text like
    ''' "12,5" was stored as a real number rather than as text.
    ''' </summary>
    Private Const ЛотыСессии As String = "SELECT КодЛесничества, Договор_Количество, typeof(Договор_Количество), Площадь_га, typeof(Площадь_га), Объём, Объём_дровяной, Плата_договор, Плата_ставка FROM Лоты"

    <Fact>
    Public Sub Enter_WritesBothRowsAndSelectsTheNewOne()
        Dim файл As String = m_НоваяБД()
        Dim форма As frmАукционы = m_Запуск(файл, "01", "00", "2024", "1")
        ' Index 0 and then 1 of the district list, which for session district "00" gives districts
        ' 01 and 02.
        For Each индекс As Integer In {0, 1}
            Dim договор As frmВводДоговор = m_Договор(форма.btn_Ввод)
            Assert.False(форма.Visible)
            договор.cmbox_Лесничество.SelectedIndex = индекс
            договор.txtbox_колвоДог.Text = "3"
            договор.txtbox_Площадь.Text = "12,5"
            договор.txtbox_Объем1.Text = "100,25"
            договор.txtbox_Плата1.Text = "1,125"
            договор.btn_Save.PerformClick()
            ' A successful save closes and disposes the contract window and shows the main window
            ' again.
            Assert.True(договор.IsDisposed)
            Assert.True(форма.Visible)
            Assert.Equal(договор.cmbox_Лесничество.SelectedValue, форма.dgv_Лоты.CurrentRow.Cells("КодЛесничества").Value)
        Next
        ' Each Аукционы row takes the session's year, period and subject, plus the fixed date
        ' 2008-01-01 and number 0 written by the save.
        Assert.Equal("2024/1/01/01/01.01.2008 0:00:00/0;2024/1/01/02/01.01.2008 0:00:00/0",
                     m_Запрос(файл, "SELECT Год, Период, КодСубъектаРФ, КодЛесничества, Аукцион_Дата, Аукцион_Номер FROM Аукционы ORDER BY 4"))
        ' The untouched fields Объём_дровяной and Плата_ставка are stored as 0.
        Assert.Equal("01/3/integer/12,5/real/100,25/0/1,125/0;02/3/integer/12,5/real/100,25/0/1,125/0", m_Запрос(файл, ЛотыСессии + " ORDER BY 1"))
        Assert.Equal(2, форма.dgv_Лоты.Rows.Count)
    End Sub

    <Fact>
    Public Sub Edit_PrefillsTheRowAndUpdatesIt()
        ' Three lots with districts 00, 01 and 02 and counts 6, 3 and 4; m_НоваяБД sets every
        ' other number to 1.
        Dim файл As String = m_НоваяБД({"2024", "1", "01", "00", "6"}, {"2024", "1", "01", "01", "3"}, {"2024", "1", "01", "02", "4"})
        Dim форма As frmАукционы = m_Запуск(файл, "01", "00", "2024", "1")
        ' The supervisory district's row opens with its own district chosen
        форма.dgv_Лоты.CurrentCell = форма.dgv_Лоты.Rows(0).Cells(0)
        Dim договор As frmВводДоговор = m_Договор(форма.btn_Редактирование)
        Assert.Equal("00", договор.cmbox_Лесничество.SelectedValue)
        договор.btnClose.PerformClick()

        форма.dgv_Лоты.CurrentCell = форма.dgv_Лоты.Rows(2).Cells(0)
        договор = m_Договор(форма.btn_Редактирование)
        Assert.Equal("02", договор.cmbox_Лесничество.SelectedValue)
        Assert.Equal({"4", "1", "1", "1", "1", "1"}, {договор.txtbox_колвоДог.Text, договор.txtbox_Площадь.Text, договор.txtbox_Объем1.Text,
                                                      договор.txtbox_Объем2.Text, договор.txtbox_Плата1.Text, договор.txtbox_Плата2.Text})
        договор.txtbox_колвоДог.Text = "5"
        договор.txtbox_Площадь.Text = "2,75"
        ' Another district chosen in the list: the edited row is still the one updated
        договор.cmbox_Лесничество.SelectedIndex = 0
        договор.btn_Save.PerformClick()
        Assert.True(форма.Visible)
        ' Only district 02's row changes, to count 5 and area 2,75; rows 00 and 01 keep their
        ' values.
        Assert.Equal("00/6/integer/1/real/1/1/1/1;01/3/integer/1/real/1/1/1/1;02/5/integer/2,75/real/1/1/1/1", m_Запрос(файл, ЛотыСессии + " ORDER BY 1"))
        ' The grid is reloaded after the save, and SQLite integers come back as Long, hence 5L.
        Assert.Equal(5L, форма.dgv_Лоты.CurrentRow.Cells("Договор_Количество").Value)
    End Sub

    ''' <summary>
    ''' Checks run in this order: district, count, area, volume. Each rejection returns a message
    ''' and writes nothing, so both tables stay empty.
    ''' </summary>
    <Fact>
    Public Sub Save_RefusesBadInputAndWritesNothing()
        Dim файл As String = m_НоваяБД()
        Dim договор As frmВводДоговор = m_Договор(m_Запуск(файл, "01", "00", "2024", "1").btn_Ввод)
        договор.cmbox_Лесничество.SelectedIndex = -1
        Assert.Equal("Не выбрано лесничество!", m_Сохранить(договор))
        договор.cmbox_Лесничество.SelectedIndex = 0
        ' Both an empty field and zero count as not entered.
        For Each количество As String In {"", "0"}
            договор.txtbox_колвоДог.Text = количество
            Assert.Equal("Не введено количество заключенных договоров!", m_Сохранить(договор))
        Next
        договор.txtbox_колвоДог.Text = "1"
        For Each площадь As String In {"", "0"}
            договор.txtbox_Площадь.Text = площадь
            Assert.Equal("Не введена общая площадь по лоту!", m_Сохранить(договор))
        Next
        договор.txtbox_Площадь.Text = "1"
        договор.txtbox_Объем1.Text = "0"
        Assert.StartsWith("Не введен деловой-вырубаемый объём", m_Сохранить(договор))
        Assert.Equal("0;0", m_Запрос(файл, "SELECT Count(*) FROM Аукционы") + ";" + m_Запрос(файл, "SELECT Count(*) FROM Лоты"))
        договор.Close()
    End Sub

    <Fact>
    Public Sub Save_RefusesTheSameDistrictAgainAndRollsBackAFailedWrite()
        ' Лоты already holds district 01's row, with no Аукционы row beside it: the Лоты insert fails.
        Dim файл As String = m_НоваяБД({"2024", "1", "01", "01", "3"})
        Dim договор As frmВводДоговор = m_Договор(m_Запуск(файл, "01", "00", "2024", "1").btn_Ввод)
        договор.txtbox_колвоДог.Text = "1"
        договор.txtbox_Площадь.Text = "1"
        договор.txtbox_Объем2.Text = "1"
        ' Аукционы is written before Лоты, so its row would stay without a rollback; the count of
        ' 0 shows the failed write was rolled back.
        Assert.StartsWith("Ошибка при обновлении данных", m_Сохранить(договор))
        Assert.Equal("0", m_Запрос(файл, "SELECT Count(*) FROM Аукционы"))

        ' With a matching Аукционы row present, the duplicate check refuses district 01 before any
        ' write, so Лоты still holds one row.
        m_Запрос(файл, "INSERT INTO Аукционы VALUES('2024', '1', '01', '01', '2008-01-01 00:00:00', '0', '')")
        Assert.Equal("Запись с таким лесничеством уже существует!", m_Сохранить(договор))
        Assert.Equal("1", m_Запрос(файл, "SELECT Count(*) FROM Лоты"))
        договор.Close()
    End Sub

    <Fact>
    Public Sub DistrictList_FollowsTheSessionsDistrict_AndCloseShowsTheMainWindow()
        ' With session district "00" the list holds every district of the subject, with 00 last.
        ' With "02" it holds only that district.
        For Each сессия As String() In {New String() {"00", "01/02/03/00"}, New String() {"02", "02"}}
            Dim форма As frmАукционы = m_Запуск(m_НоваяБД(), "01", сессия(0), "2024", "1")
            Dim договор As frmВводДоговор = m_Договор(форма.btn_Ввод)
            Assert.Equal(сессия(1), String.Join("/", From r As DataRowView In договор.cmbox_Лесничество.Items Select r("КодЛесничества")))
            договор.btnClose.PerformClick()
            Assert.True(форма.Visible)
            форма.Close()
        Next
    End Sub

    <Fact>
    Public Sub NumberInput_TakesDigitsAndCommaAndRoundsOnLeaving()
        Dim договор As frmВводДоговор = m_Договор(m_Запуск(m_НоваяБД(), "01", "00", "2024", "1").btn_Ввод)
        ' Raises KeyPress through the protected OnKeyPress, as typing would. A result of True
        ' means the key was refused.
        Dim Нажать = Function(поле As TextBox, клавиша As Char)
                         Dim e As New KeyPressEventArgs(клавиша)
                         GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(поле, {e})
                         Return e.Handled
                     End Function
        ' The count field takes digits, Backspace (8) and Enter (13), and refuses a comma, letters
        ' and a point.
        Assert.Equal({False, False, False, True, True, True}, {"7"c, ChrW(8), ChrW(13), ","c, "a"c, "."c}.Select(Function(c) Нажать(договор.txtbox_колвоДог, c)))
        Assert.False(Нажать(договор.txtbox_Площадь, ","c))

        ' Sets the text and raises Validated, as leaving the field does, then returns what the
        ' field shows afterwards.
        Dim Покинуть = Function(поле As TextBox, текст As String)
                           поле.Text = текст
                           GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(поле, {EventArgs.Empty})
                           Return поле.Text
                       End Function
        ' The fee keeps three decimals (12,3456 becomes 12,346), area and volume keep two (12,35),
        ' and the count keeps none (2,5 becomes 2).
        Assert.Equal("12,346", Покинуть(договор.txtbox_Плата1, "12,3456"))
        Assert.Equal("12,35", Покинуть(договор.txtbox_Площадь, "12,3456"))
        Assert.Equal("12,35", Покинуть(договор.txtbox_Объем2, "12,3456"))
        Assert.Equal("2", Покинуть(договор.txtbox_колвоДог, "2,5"))
        ' Zero and text that is not a number are both cleared.
        Assert.Equal("", Покинуть(договор.txtbox_Объем1, "0"))
        Assert.Equal("", Покинуть(договор.txtbox_Плата2, ",,"))
        договор.Close()
    End Sub

End Class
