' 在子's own controls, as its forms' designers make them: each inherits the library's solleNo.ComX
' of the same kind, whose constructor sets it up, and a given container disposes it with itself.

''' <summary>
''' 在子のボタン
''' </summary>
Public Class AppButton
    Inherits solleNo.ComButton

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のコンボボックス
''' </summary>
Public Class AppComboBox
    Inherits solleNo.ComComboBox

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のデータグリッド
''' </summary>
Public Class AppDataGridView
    Inherits solleNo.ComDataGridView

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子の日付入力ボックス
''' </summary>
Public Class AppDateBox
    Inherits solleNo.ComDateBox

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のラベル
''' </summary>
Public Class AppLabel
    Inherits solleNo.ComLabel

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のメニューバー
''' </summary>
Public Class AppMenu
    Inherits solleNo.ComMenu

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のメニュー項目
''' </summary>
Public Class AppMenuItem
    Inherits solleNo.ComMenuItem

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のメニューの区切り線
''' </summary>
Public Class AppMenuLine
    Inherits solleNo.ComMenuLine

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子の数値入力ボックス
''' </summary>
Public Class AppNumericUpDown
    Inherits solleNo.ComNumericUpDown

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のパネル
''' </summary>
Public Class AppPanel
    Inherits solleNo.ComPanel

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class

''' <summary>
''' 在子のテキストボックス
''' </summary>
Public Class AppTextBox
    Inherits solleNo.ComTextBox

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        If container IsNot Nothing Then container.Add(Me)
    End Sub
End Class
