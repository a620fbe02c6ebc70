' Reads the comma-separated result.csv from the application's startup folder when the form loads,
' keeps each line's fields in a list, then copies them into a typed DataTable that is bound to the
' grid. The eighth field is a status code that becomes a display label. The grid is then made
' read-only and given its widths, alignments and number formats. ResultName only passes text to
' and from Label_Result and does not depend on the load.
Imports System.Collections
Imports Microsoft.VisualBasic.FileIO

Public Class Form2
    ''' <summary>
    ''' Stores nothing itself: the label's Text is the backing value, so reading it returns whatever
    ''' the label currently shows.
    ''' </summary>
    Public Property ResultName As String
        Get
            Return Label_Result.Text
        End Get
        Set(value As String)
            Label_Result.Text = value
        End Set
    End Property

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '一覧に表示するデータのインスタンスを生成 
        Dim ar As New System.Collections.ArrayList

        Dim strFileName As String
        ' The path is built from the executable's folder, not the working directory, so the file
        ' must sit beside the program.
        strFileName = Application.StartupPath & "\result.csv"

        ' The file is decoded with code page 932, so text saved in another encoding will be
        ' misread.
        Dim parser As New TextFieldParser(strFileName, System.Text.Encoding.GetEncoding(932))
        Try
            parser.Delimiters = New String() {","}
            Do Until parser.EndOfData
                ' フィールドを読み込み
                Dim flds As String() = parser.ReadFields()
                ' データを格納
                ar.Add(flds)
            Loop
        Finally
            ' A malformed line throws above; the file is closed all the same.
            parser.Close()
        End Try

        'DataGridViewに表示するためにDataTable(dts)に書き換える 
        Dim dts As New DataTable()

        dts.Columns.Add(New DataColumn("受付番号"))
        ' Columns 1, 5 and 6 are typed Integer so that sorting and the numeric formats set below
        ' work on numbers rather than text.
        dts.Columns.Add(New DataColumn("件", GetType(Integer)))
        dts.Columns.Add(New DataColumn("レース"))
        dts.Columns.Add(New DataColumn("馬券"))
        dts.Columns.Add(New DataColumn("組番"))
        dts.Columns.Add(New DataColumn("組数", GetType(Integer)))
        dts.Columns.Add(New DataColumn("金額", GetType(Integer)))
        dts.Columns.Add(New DataColumn("判定"))

        Dim fld As String()
        ' Each record needs at least eight fields and whole numbers in fields 1, 5 and 6.
        ' Otherwise the index or CInt throws and the load stops.
        For Each fld In ar
            dts.Rows.Add()
            ' The new row is always the last one, so Count - 1 indexes it; for example, after the
            ' third Add, r is 2.
            Dim r As Integer = dts.Rows.Count - 1 '追加した行数
            dts.Rows(r)(0) = fld(0)
            dts.Rows(r)(1) = CInt(fld(1))
            dts.Rows(r)(2) = fld(2)
            dts.Rows(r)(3) = fld(3)
            dts.Rows(r)(4) = fld(4)
            dts.Rows(r)(5) = CInt(fld(5))
            dts.Rows(r)(6) = CInt(fld(6))
            ' Codes 1, 5, 6 and 7 become labels for pending, hit, miss and refund. Any other code,
            ' such as "3", is shown as its raw text.
            Select Case fld(7)
                Case "1"
                    dts.Rows(r)(7) = "確定前"
                Case "5"
                    dts.Rows(r)(7) = "的中"
                Case "6"
                    dts.Rows(r)(7) = "外れ"
                Case "7"
                    dts.Rows(r)(7) = "返還"
                Case Else
                    dts.Rows(r)(7) = fld(7)
            End Select
        Next

        'DataGridViewのDataSourceプロパティに設定 
        DataGridView1.DataSource = dts

        ' Read-only cells and no placeholder row keep the grid a pure view of the file.
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        '選択状態の時の色を設定 
        '背景色 
        DataGridView1.DefaultCellStyle.SelectionBackColor = Color.White
        '文字色
        DataGridView1.DefaultCellStyle.SelectionForeColor = Color.Black

        'ヘッダーセルのスタイルを指定 
        '背景色 
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.DarkGreen
        'データ表示位置 
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '文字色 
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        'フォント 
        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font("MSゴシック", 10, FontStyle.Bold)

        '各列の幅 
        DataGridView1.Columns(0).Visible = False '非表示
        ' The indices follow the DataTable's column order because the grid builds its columns from
        ' the bound table. Column 0, the receipt number, stays in the data but is hidden.
        DataGridView1.Columns(1).Width = 70
        DataGridView1.Columns(2).Width = 90
        DataGridView1.Columns(3).Width = 150
        DataGridView1.Columns(4).Width = 120
        DataGridView1.Columns(5).Width = 70
        DataGridView1.Columns(6).Width = 70
        DataGridView1.Columns(7).Width = 70

        DataGridView1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView1.Columns(3).DefaultCellStyle.Padding = New Padding(10, 0, 0, 0)
        DataGridView1.Columns(4).DefaultCellStyle.Padding = New Padding(10, 0, 0, 0)

        DataGridView1.Columns(6).DefaultCellStyle.Padding = New Padding(0, 0, 10, 0)

        DataGridView1.Columns(4).DefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' These formats work only because the columns are Integer. For example, 1200 in column 6
        ' shows as 1,200円 and 3 in column 5 shows as 3組.
        DataGridView1.Columns(5).DefaultCellStyle.Format = "#,0組"
        DataGridView1.Columns(6).DefaultCellStyle.Format = "#,0円"
    End Sub
End Class
