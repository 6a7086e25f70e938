''' <summary>
''' 在子のボタン（solleNo.ComButton を継承）
''' </summary>
Public Class AppButton
    Inherits solleNo.ComButton

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のコンボボックス（solleNo.ComComboBox を継承）
''' </summary>
Public Class AppComboBox
    Inherits solleNo.ComComboBox

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のデータグリッド（solleNo.ComDataGridView を継承）
''' </summary>
Public Class AppDataGridView
    Inherits solleNo.ComDataGridView

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子の日付入力ボックス（solleNo.ComDateBox を継承）
''' </summary>
Public Class AppDateBox
    Inherits solleNo.ComDateBox

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のラベル（solleNo.ComLabel を継承）
''' </summary>
Public Class AppLabel
    Inherits solleNo.ComLabel

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のメニューバー（solleNo.ComMenu を継承）
''' </summary>
Public Class AppMenu
    Inherits solleNo.ComMenu

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のメニュー項目（solleNo.ComMenuItem を継承）
''' </summary>
Public Class AppMenuItem
    Inherits solleNo.ComMenuItem

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のメニューの区切り線（solleNo.ComMenuLine を継承）
''' </summary>
Public Class AppMenuLine
    Inherits solleNo.ComMenuLine

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子の数値入力ボックス（solleNo.ComNumericUpDown を継承）
''' </summary>
Public Class AppNumericUpDown
    Inherits solleNo.ComNumericUpDown

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のパネル（solleNo.ComPanel を継承）
''' </summary>
Public Class AppPanel
    Inherits solleNo.ComPanel

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class

''' <summary>
''' 在子のテキストボックス（solleNo.ComTextBox を継承）
''' </summary>
Public Class AppTextBox
    Inherits solleNo.ComTextBox

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        If (Not (container) Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

End Class
