Module PublicDimM
    Public Const tCaption As String = "Словорубка"
    Public Const tAlfavit As String = "абвгдеёжзийклмнопрстуфхцчшщъыьэюя-"

    Public Structure Slovar1S
        Dim KolSlov As Integer      '  Количество слов в заданом разделе
        ''' <summary>
        ''' Row is the word number from 1, column the letter position from 1.
        ''' </summary>
        Dim Slova(,) As Integer     '  массив для хранения слов
        Dim LenSlova() As Integer   '  Длинна каждого слова в массиве
    End Structure
    Public Structure Slovar2S
        Dim LoadBaza As Integer
        Dim Spisok() As Slovar1S
    End Structure
    ''' <summary>
    ''' Entries 0 to 24; Load_Slovar fills Slovar(Index) from its numbered file.
    ''' </summary>
    Public Slovar(24) As Slovar2S

    Public NameRazdela As String
    Public sHTML As String
    Public AppPath As String

End Module
