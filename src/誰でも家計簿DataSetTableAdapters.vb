Imports System.Data.OleDb
Imports System.IO

Namespace 誰でも家計簿DataSetTableAdapters

    ''' <summary>
    ''' Reads and writes one table of 誰でも家計簿.mdb in the current directory. The first column is
    ''' the table's key; rows are inserted with the key the DataTable gave them, so a row saved once
    ''' can be changed or deleted again in the same run.
    ''' </summary>
    Public MustInherit Class TableAdapterBase
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' One adapter holds all four commands, and Connect gives each of them a new connection
        ''' before every Fill or Update.
        ''' </summary>
        Private ReadOnly _adapter As New OleDbDataAdapter

        ''' <summary>
        ''' When False, Fill adds the rows it reads to those already in the table instead of
        ''' replacing them.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Protected Sub New(ByVal table As String, ByVal ParamArray columns() As String)
            ' The first name is taken as the key, so a subclass must list its key column first;
            ' the others are the columns an update writes.
            Dim key As String = columns(0)
            Dim others() As String = columns.Skip(1).ToArray()
            _adapter.SelectCommand = New OleDbCommand With {.CommandText = "SELECT " & String.Join(", ", columns) & " FROM " & table}
            _adapter.InsertCommand = New OleDbCommand With {.CommandText = "INSERT INTO " & table & " (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", columns.Select(Function(c) "?")) & ")"}
            ' OleDb binds parameters by position, so each ? here matches the parameter added at
            ' the same place below; for 仕訳 this reads UPDATE 仕訳 SET 仕訳 = ?, 備考 = ? WHERE 仕訳ID = ?.
            _adapter.UpdateCommand = New OleDbCommand With {.CommandText = "UPDATE " & table & " SET " & String.Join(", ", others.Select(Function(c) c & " = ?")) & " WHERE " & key & " = ?"}
            _adapter.DeleteCommand = New OleDbCommand With {.CommandText = "DELETE FROM " & table & " WHERE " & key & " = ?"}
            For Each column As String In columns
                _adapter.InsertCommand.Parameters.Add(New OleDbParameter With {.SourceColumn = column})
            Next
            For Each column As String In others
                _adapter.UpdateCommand.Parameters.Add(New OleDbParameter With {.SourceColumn = column})
            Next
            ' The key parameter comes last to fill the WHERE placeholder, and reads the original
            ' value so the row is found by the key it was stored under.
            _adapter.UpdateCommand.Parameters.Add(New OleDbParameter With {.SourceColumn = key, .SourceVersion = DataRowVersion.Original})
            _adapter.DeleteCommand.Parameters.Add(New OleDbParameter With {.SourceColumn = key, .SourceVersion = DataRowVersion.Original})
        End Sub

        ' The connection is made on each call, from the directory current at that moment, as
        ' Form1 and Form3 make theirs.
        Private Sub Connect()
            Dim connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Directory.GetCurrentDirectory() & "\誰でも家計簿.mdb")
            _adapter.SelectCommand.Connection = connection
            _adapter.InsertCommand.Connection = connection
            _adapter.UpdateCommand.Connection = connection
            _adapter.DeleteCommand.Connection = connection
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Connect()
            If ClearBeforeFill Then
                ' Clearing first means a refill after a restore shows only the file's rows; Fill
                ' returns how many rows it added.
                dataTable.Clear()
            End If
            Return _adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Connect()
            ' Update sends an insert, update or delete for each added, changed or deleted row,
            ' opens the closed connection itself, and returns the number of rows affected.
            Return _adapter.Update(dataTable)
        End Function
    End Class

    Public Class 支出TableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            ' Each subclass names its table, then its key column, then the rest in the order the
            ' SELECT returns them.
            MyBase.New("支出", "支出ID", "支出内容", "仕訳")
        End Sub
    End Class

    Public Class 支出データTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New("支出データ", "支出データID", "支出日", "仕訳", "金額", "支出内容", "備考", "支払方法")
        End Sub
    End Class

    Public Class 仕訳TableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New("仕訳", "仕訳ID", "仕訳", "備考")
        End Sub
    End Class

    Public Class 固定費TableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New("固定費", "固定費ID", "固定費", "金額", "仕訳", "支払日", "支払方法")
        End Sub
    End Class

    Public Class 収入データTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New("収入データ", "収入データID", "収入日", "収入種類", "金額", "備考")
        End Sub
    End Class

    Public Class 日記TableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            ' The 日記 table is read and written the same way, keyed on 日記ID.
            MyBase.New("日記", "日記ID", "日記日付", "日記")
        End Sub
    End Class

End Namespace
