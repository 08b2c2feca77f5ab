''' <summary>
''' Holds the program's shared global settings and state: the database file name and path, a
''' connection-string template, one shared connection and dataset, the currently selected codes and
''' names, paths of the text files it writes, and late-bound Excel objects.
''' </summary>
Module Параметры

    Public appProject As String = "АРМ 13-ОИП раздел 2 v."
    Public Version As String = "3.8"
    Public appCodeBD As String = "67"
    ''' <summary>
    ''' The version text is written into the file name literally, so changing Version alone does not
    ''' change which database file is used.
    ''' </summary>
    Public nameBD As String = "БД_13_2_ОИП_3.8.mdb"


    'Строки - локальный пути
    Public strBD As String = Application.StartupPath & "\" & nameBD
    ''' <summary>
    ''' {0} is a placeholder to be filled with a file path, such as strBD, through String.Format.
    ''' </summary>
    Public strConnBD As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='{0}';Jet OLEDB:Database Password=<DATABASE_PASSWORD>;Persist Security Info=False;"

    Public cn As New OleDb.OleDbConnection
    Public ds As New DataSet

    Public codeSub As String = ""
    Public codeLes As String = ""
    Public codeYear As String = ""
    Public codePeriod As String = ""
    Public numPeriod As String = ""
    Public nameSub As String = ""
    Public nameLes As String = ""


    Public nameColumnCheck As String = "Объединить"
    Public listTables() As String = {"с_Вход"}


    'Для формирования ошибок
    Public file_ОшибокКонтроля As String = Application.StartupPath & "\Ошибки.txt"
    Public fileProtocol As String = Application.StartupPath & "\ПротоколЗагрузки.txt"
    Public fileEmptyData As String = Application.StartupPath & "\АрхивыДляПересылки\Пояснительная записка.txt"
    ''' <summary>
    ''' {0} and {1} are placeholders filled by String.Format.
    ''' </summary>
    Public txtMsgEmptyData As String = "{0} сообщает, что {1} аукционы по продаже права на заключение договоров купли-продажи лесных насаждений не проводились и договоры купли-продажи лесных насаждений для собственных нужд не заключались."


    'объявление переменных для Excel
    Public cnn As New OleDb.OleDbConnection
    Public myWB As Object = New Object
    ''' <summary>
    ''' Declared as Object, so members called on these resolve late-bound at run time.
    ''' </summary>
    Public myWS As Object = New Object

    ''' <summary>
    ''' Version is joined in once, when the module is initialized, so a later change to Version does
    ''' not update this text.
    ''' </summary>
    Public strНадписьОбОрганизации As String = "© ООО «Пример», 2022 (версия " & Version & ") " & vbNewLine & "Информационная поддержка (000) 000 00 00 доб 00 000"

    Public tmp_Год As String = "2017"



End Module
