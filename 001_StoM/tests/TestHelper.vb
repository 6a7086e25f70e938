''' <summary>
''' 在子 reads its files from Application.StartupPath, the folder of the running .exe: the tests run in
''' xunit's console runner copied beside them, and each test writes its own data files there.
''' </summary>
Friend Module TestHelper

    Friend ReadOnly SaveFolder As String = Path.Combine(Path.GetTempPath(), "StoM.Tests")
    Friend ReadOnly Items() As String = {"A01,りんご,5,個", "A02,みかん,2,箱", "A03,ぶどう,1,個"}
    Friend ReadOnly Stock() As String = {"A01,りんご,3,個,5", "A03,ぶどう,9,個,1"}

    ''' <summary>
    ''' 在子's default form instances (MainForm.Show() and the like).
    ''' </summary>
    ReadOnly Property Screens As Global.StoM.My.MyProject.MyForms
        Get
            Return Global.StoM.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Writes the settings and the four data files (Shift_JIS CSV, header first) and loads them as
    ''' Sub Main does.
    ''' </summary>
    Sub WriteData(ByVal items() As String, Optional ByVal stock() As String = Nothing,
                  Optional ByVal inOut() As String = Nothing, Optional ByVal locationType As Integer = 5)
        Directory.CreateDirectory(SaveFolder)
        Dim xml As New ValueXml With {.LocationType = locationType, .SaveFilePath = SaveFolder,
            .StockFileName = "在庫表.xls", .ItemFileName = "商品表.xls", .InOutFileName = "入出庫表.xls"}
        XmlClass.WriteXml(xml, DataPath(SystemInfo.XmlFilePath))
        WriteCsv(SystemInfo.ItemFilePath, "ItemCode,ItemName,OrderLine,Unit", items)
        WriteCsv(SystemInfo.StockFilePath, "ItemCode,ItemName,Count,Unit,OrderLine", stock)
        WriteCsv(SystemInfo.InOutFilePath, "ExeDate,InOutFlag,ItemCode,ItemName,Count,Unit", inOut)
        WriteCsv(SystemInfo.UnitFilePath, "UnitCode,UnitName", {"01,個", "02,箱"})
        AppLibrary.Mdl_xmlClass = XmlClass.ReadXml(DataPath(SystemInfo.XmlFilePath))
        Assert.True(AppLibrary.GetStockItemInOutUnit())
    End Sub

    Sub WriteCsv(ByVal name As String, ByVal header As String, ByVal rows() As String)
        Dim lines As New List(Of String) From {header}
        If rows IsNot Nothing Then lines.AddRange(rows)
        File.WriteAllText(DataPath(name), String.Join(vbCrLf, lines) & vbCrLf, Text.Encoding.GetEncoding(932))
    End Sub

    ''' <summary>
    ''' The rows of a data file as it now stands on disk, fields joined by commas.
    ''' </summary>
    Function ReadCsv(ByVal name As String) As String()
        Dim table As DataTable = solleNo.ComAppFunction.CsvInTable(DataPath(name))
        Return table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)).ToArray()
    End Function

    ''' <summary>
    ''' The values of one column of a grid, row by row.
    ''' </summary>
    Function Column(ByVal grid As DataGridView, ByVal name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(name).Value)).ToArray()
    End Function

    Function DataPath(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function

    ''' <summary>
    ''' Runs body on a UI thread of its own (UiTest), then disposes 在子's screens.
    ''' </summary>
    Sub OnScreens(ByVal body As Action)
        OnUiThread(body, Sub()
                             With Screens
                                 .MainForm = Nothing
                                 .InOutForm = Nothing
                                 .ItemForm = Nothing
                                 .SetEditForm = Nothing
                                 .VersionForm = Nothing
                             End With
                         End Sub)
    End Sub

End Module
