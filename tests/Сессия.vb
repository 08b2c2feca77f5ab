' Общий для тестов: свежая копия БД из её SQL и сессия, загруженная кодом запуска программы
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Сессия

    ' Строки Лоты: Год, Период, КодСубъектаРФ, КодЛесничестваАук (он же КодЛесничества), Договор_Количество
    Public Function m_НоваяБД(ByVal ParamArray лоты()() As String) As String
        ' A new file name for each call keeps test databases apart; SQLite creates the file when
        ' it is opened.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString + ".mdb")
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" + file)
            connection.Open()
            ' The whole schema script, copied next to the test binaries, runs as one command.
            Dim command As New Mono.Data.Sqlite.SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "БД_13_2_ОИП_3.8.sql")), connection)
            command.ExecuteNonQuery()
            For Each лот As String() In лоты
                ' The array fills {0}–{4}. {3} fills both district columns, the count {4} is
                ' unquoted so it is stored as an integer, the date and auction number are fixed,
                ' and the remaining numbers are 1.
                command.CommandText = String.Format("INSERT INTO Лоты VALUES('{0}', '{1}', '{2}', '{3}', '2008-01-01 00:00:00', '0', 0, '{3}', {4}, 1, 1, 1, 1, 1)", лот)
                command.ExecuteNonQuery()
            Next
        End Using
        Return file
    End Function

    ' Как при запуске: mono Pr6OIPtmp.exe <КодСубъектаРФ> <КодЛесничества> <Год> <Период>
    Public Function m_Запуск(ByVal файлБД As String, ByVal ParamArray args() As String) As frmАукционы
        Параметры.strBD = файлБД
        Параметры.ds = New DataSet
        Старт.m_ЗагрузкаСессии(args)
        ' The form is created only after the session is loaded; Show raises Load, which fills the
        ' grid.
        Dim форма As New frmАукционы
        форма.Show()
        Return форма
    End Function

    ' Окно договора, открытое кнопкой главного окна
    Public Function m_Договор(ByVal кнопка As Button) As frmВводДоговор
        кнопка.PerformClick()
        ' Single throws unless exactly one contract window is open, so a test must close one
        ' before opening the next.
        Return Application.OpenForms.OfType(Of frmВводДоговор).Single
    End Function

    Public Function m_Сохранить(ByVal договор As frmВводДоговор) As String
        Return GetType(frmВводДоговор).GetMethod("m_Save", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(договор, Nothing)
    End Function

    Public Function m_Запрос(ByVal файлБД As String, ByVal sql As String) As String
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" + файлБД)
            connection.Open()
            ' Rows are joined with ";" and fields with "/", each value formatted in the current
            ' culture. A statement that returns no rows, such as an INSERT, gives an empty string.
            Return String.Join(";", From r As IDataRecord In New Mono.Data.Sqlite.SqliteCommand(sql, connection).ExecuteReader
                                    Select String.Join("/", Enumerable.Range(0, r.FieldCount).Select(Function(i) r(i))))
        End Using
    End Function

    ''' <summary>
    ''' Each grid row becomes "year/period/subject/district", for comparing the listed lots.
    ''' </summary>
    Public Function m_Строки(ByVal форма As frmАукционы) As List(Of String)
        Return (From r As DataGridViewRow In форма.dgv_Лоты.Rows
                Select String.Join("/", r.Cells("Год").Value, r.Cells("Период").Value, r.Cells("КодСубъектаРФ").Value, r.Cells("КодЛесничестваАук").Value)).ToList
    End Function

End Module
