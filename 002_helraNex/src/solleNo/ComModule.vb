' Declares shared enumerations for the namespace: a border choice, nine text positions, file kinds
' for a dialog mode, and the kind of cell in a data grid.
Namespace solleNo

#Region "列挙"

    ''' <summary>
    ''' 基本のボーダー
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum BorderStyle
        None
        FixedSingle
    End Enum

    ''' <summary>
    ''' 数字の入力されたときの表示位置
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Location
        ''' <summary>
        ''' LeftUp starts at 1, so the nine positions take values 1 to 9, left column first:
        ''' LeftDown is 3, CenterUp 4 and RightDown 9.
        ''' </summary>
        LeftUp = 1
        LeftCenter
        LeftDown
        CenterUp
        CenterCenter
        CenterDown
        RightUp
        RightCenter
        RightDown
    End Enum

    ''' <summary>
    ''' 独自オープンダイアログのファイルタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum OpenDialogMode
        txt = 0
        xls = 1
        mdb = 2
        rtf = 3
        img = 4
        csv = 5
    End Enum

    Public Enum DataGridViewCellType
        TextCell = 0
        CheckBoxCell = 1
        ButtonCell = 2
    End Enum

#End Region

End Namespace
