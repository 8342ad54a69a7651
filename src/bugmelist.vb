''' <summary>
''' The notes of users 1, 2 and 3, held in memory while the program runs. Each note is kept in the
''' same five fields that the data files hold, one line each.
''' </summary>
Public Module bugmelist

    Public Structure bugme
        Public name As String
        Public note As String
        Public weekly As Integer
        Public fromdate As Date
        Public todate As Date
    End Structure

    ''' <summary>
    ''' Slots 0 to 60 hold notes. Slot 61 is never filled, so the scans that stop at the first empty
    ''' note also stop when all 61 slots are in use. Load blanks it too, and dropping a note from a
    ''' full list moves it into slot 60.
    ''' </summary>
    Public Bugmelist_1(61) As bugme
    Public Bugmelist_2(61) As bugme
    Public Bugmelist_3(61) As bugme

End Module
