''' <summary>
''' Checks that the main window lists only lots of the session's year, period and subject, and only
''' those of its district when that district is not "00".
''' </summary>
Public Class ЗапускTests

    <Fact>
    Public Sub Start_ListsOnlyTheSessionsContracts()
        Dim файл As String = m_НоваяБД({"2024", "1", "01", "01", "3"}, {"2024", "1", "01", "02", "4"}, {"2024", "2", "01", "01", "5"},
                                       {"2023", "1", "01", "01", "6"}, {"2024", "1", "77", "01", "7"})
        Dim форма As frmАукционы = m_Запуск(файл, "01", "00", "2024", "1")
        ' The dictionary table holds every row of Словарь_Лесничеств from the schema script,
        ' whatever the subject.
        Assert.Equal(4, Параметры.ds.Tables("Словарь_Лесничеств_БезВсе").Rows.Count)
        Assert.Equal({"2024/1/01/01", "2024/1/01/02"}, m_Строки(форма))
        форма.Close()

        форма = m_Запуск(файл, "01", "02", "2024", "1")
        Assert.Equal({"2024/1/01/02"}, m_Строки(форма))
        Assert.Equal("01.01.2008 0:00:00", форма.dgv_Лоты.Rows(0).Cells("Аукцион_Дата").Value.ToString)
        форма.Close()
    End Sub

End Class
