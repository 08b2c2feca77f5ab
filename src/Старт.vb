''' <summary>
''' Starts the program. It puts the four command-line arguments (subject, district, year, period)
''' into Параметры, loads the district dictionary into Параметры.ds, and then runs frmАукционы. That
''' form's Load reads these values, so this order must stay.
''' </summary>
Module Старт

    ' Запуск: Pr6OIPtmp.exe <КодСубъектаРФ> <КодЛесничества> <Год> <Период>
    Public Sub Main(ByVal args() As String)
        m_ЗагрузкаСессии(args)
        Application.EnableVisualStyles()
        Application.Run(New frmАукционы)
    End Sub

    ' Значения сессии из командной строки и словарь лесничеств из БД
    Public Sub m_ЗагрузкаСессии(ByVal args() As String)
        Параметры.codeSub = args(0)
        Параметры.codeLes = args(1)
        Параметры.codeYear = args(2)
        Параметры.codePeriod = args(3)

        Using connection As OleDb.OleDbConnection = New OleDb.OleDbConnection(String.Format(Параметры.strConnBD, Параметры.strBD))
            connection.Open()
            Dim oCommand As New OleDb.OleDbCommand
            oCommand.Connection = connection
            ' Every dictionary row is read, whatever the subject. Adding a second table of the
            ' same name to ds throws, so each load needs a fresh DataSet.
            oCommand.CommandText = "SELECT КодСубъектаРФ, КодЛесничества, НаименованиеЛесничества FROM Словарь_Лесничеств"
            Параметры.ds.Tables.Add("Словарь_Лесничеств_БезВсе").Load(oCommand.ExecuteReader)
        End Using
    End Sub

End Module
