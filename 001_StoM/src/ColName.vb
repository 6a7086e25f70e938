' Defines the settings object that is stored as XML, together with string constants for the
' columns of the stock, item, in/out and unit tables, and reads and writes the settings through
' XmlSerializer. WriteXml serializes a ValueXml to a file and ReadXml turns such a file back into
' one. Both show any exception in a message box and report failure as False or Nothing rather than
' throwing. AppLibrary.Main calls ReadXml at startup and stops when it returns Nothing.
Imports System
Imports System.Xml.Serialization

''' <summary>
''' XmlSerializer writes and reads these public fields as elements named after them, so renaming a
''' field leaves older settings files unable to fill it.
''' </summary>
Public Class ValueXml
    Public LocationType As Integer
    Public TimeRange As String
    Public SaveFilePath As String
    Public InOutFileName As String
    Public StockFileName As String
    Public ItemFileName As String
End Class

''' <summary>
''' Each constant's value equals its name; Col_Stock has every field Col_Item has, plus Count.
''' </summary>
Public Class Col_Stock
    Public Const ItemCode As String = "ItemCode"
    Public Const ItemName As String = "ItemName"
    Public Const Count As String = "Count"
    Public Const Unit As String = "Unit"
    Public Const OrderLine As String = "OrderLine"
End Class

Public Class Col_Item
    Public Const ItemCode As String = "ItemCode"
    Public Const ItemName As String = "ItemName"
    Public Const Unit As String = "Unit"
    Public Const OrderLine As String = "OrderLine"
End Class

''' <summary>
''' In/out records carry a date and an in/out flag in addition to the item code, name, count and
''' unit.
''' </summary>
Public Class Col_InOut
    Public Const ExeDate As String = "ExeDate"
    Public Const InOutFlag As String = "InOutFlag"
    Public Const ItemCode As String = "ItemCode"
    Public Const ItemName As String = "ItemName"
    Public Const Count As String = "Count"
    Public Const Unit As String = "Unit"
End Class

Public Class Col_Unit
    Public Const UnitCode As String = "UnitCode"
    Public Const UnitName As String = "UnitName"

End Class

Module XmlClass

    '=====================================================================
    'Setのwriteを行う関数
    '-----------------------------------------------------------
    'Variable         : 説明
    'xmlClass         : 　setインスタンス
    'strFileName      : 　出力するファイル名
    '-----------------------------------------------------------
    '返り値：True(成功)   False(失敗)
    '=====================================================================
    Public Function WriteXml(ByVal xmlClass As ValueXml, _
                             ByVal strFileName As String) As Boolean
        ' Any exception is shown and turned into False; the file is closed either way.
        ' FileMode.Create overwrites an existing file of the same name.
        Dim FileStream As System.IO.FileStream = Nothing
        ' The stream is opened inside Try so that an open failure, such as a bad path, also lands
        ' in the Catch.
        Try

            'xmlシリアライザの作成
            Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ValueXml))

            'ファイルオープン
            FileStream = New System.IO.FileStream(strFileName, System.IO.FileMode.Create)

            'シリアル化し、書き込む
            serializer.Serialize(FileStream, xmlClass)

            'ファイルクローズ
            FileStream.Close()
            ' Close here finishes the write before True is returned; the Finally Close that
            ' follows finds the stream already closed.
            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Finally
            If IsNothing(FileStream) = False Then FileStream.Close()
        End Try
    End Function

    '=====================================================================
    'Setの読込を行う関数
    '-----------------------------------------------------------
    'Variable         : 説明
    'strFileName      : 　読み込むファイル名
    '-----------------------------------------------------------
    '返り値：ValueXml
    '=====================================================================
    Public Function ReadXml(ByVal strFileName As String) As ValueXml
        ' A missing file makes FileMode.Open throw, which ends here in Nothing. The file is closed
        ' either way.
        Dim FileStream As System.IO.FileStream = Nothing
        Try

            'xmlシリアライザの作成
            Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ValueXml))

            'ファイルオープン
            FileStream = New System.IO.FileStream(strFileName, System.IO.FileMode.Open)

            '逆シリアル化して、読み込む
            Dim valueClass As ValueXml = _
                DirectCast(serializer.Deserialize(FileStream), ValueXml)

            'ファイルクローズ
            FileStream.Close()

            ' Content that does not deserialize as ValueXml throws from Deserialize and returns
            ' Nothing, just as a missing file does.
            Return valueClass

        Catch ex As Exception
            MessageBox.Show(ex.Message, "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Callers must test for Nothing; Main does so and ends the application.
            Return Nothing
        Finally
            If IsNothing(FileStream) = False Then FileStream.Close()
        End Try
    End Function
End Module
