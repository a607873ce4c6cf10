' Stand-in for the System.Data.OleDb classes that Form1 uses. Mono's own OleDb classes only
' throw "not implemented" and no Jet engine exists there, so these keep the database in SQLite
' through Mono.Data.Sqlite: the SQL runs as written, its ? placeholders bound in order from each
' row. Only the members that Form1 and its InitializeComponent call are here, with the real
' classes' signatures.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private yhteysteksti As String

        Public Property ConnectionString() As String
            Get
                Return yhteysteksti
            End Get
            Set(ByVal Value As String)
                yhteysteksti = Value
            End Set
        End Property

        ' Opens the file named by Data Source in SQLite; the other keys (Provider) are Jet's.
        Friend Function Sqlite() As SqliteConnection
            Dim osa As String
            For Each osa In yhteysteksti.Split(";"c)
                Dim avain() As String = osa.Split(New Char() {"="c}, 2)
                If avain.Length = 2 AndAlso avain(0).Trim().ToLower() = "data source" Then
                    Dim yhteys As New SqliteConnection("Data Source=" & avain(1).Trim() & ";FailIfMissing=True")
                    yhteys.Open()
                    Return yhteys
                End If
            Next
            Throw New InvalidOperationException("Data Source puuttuu: " & yhteysteksti)
        End Function
    End Class

    Public Class OleDbParameter
        Public ParameterName As String
        Public OleDbType As OleDbType
        Public Size As Integer
        Public SourceColumn As String
        Public SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.ParameterName = name
            Me.OleDbType = dataType
            Me.Size = size
            Me.SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, _
          ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, _
          ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.SourceVersion = srcVersion
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits System.Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Shadows Function Add(ByVal value As OleDbParameter) As OleDbParameter
            MyBase.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        ' The same SQL for SQLite, each ? bound in order from the row's SourceColumn and version.
        Friend Function Sqlite(ByVal yhteys As SqliteConnection) As SqliteCommand
            Dim komento As New SqliteCommand(CommandText, yhteys)
            Dim p As OleDbParameter
            For Each p In Parameters
                Dim sp As New SqliteParameter(DbType.String)
                sp.SourceColumn = p.SourceColumn
                sp.SourceVersion = p.SourceVersion
                komento.Parameters.Add(sp)
            Next
            Return komento
        End Function
    End Class

    Public Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    Public Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

    Public Class OleDbDataAdapter
        Public SelectCommand, InsertCommand, UpdateCommand, DeleteCommand As OleDbCommand
        Public ReadOnly TableMappings As New DataTableMappingCollection
        Public Event RowUpdated As OleDbRowUpdatedEventHandler

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Using yhteys As SqliteConnection = SelectCommand.Connection.Sqlite()
                Return Uusi(yhteys).Fill(dataSet)
            End Using
        End Function

        ' Writes the added, changed and deleted rows; a row that SQLite refuses throws.
        Public Function Update(ByVal dataSet As DataSet) As Integer
            Using yhteys As SqliteConnection = SelectCommand.Connection.Sqlite()
                Dim sovitin As SqliteDataAdapter = Uusi(yhteys)
                sovitin.InsertCommand = InsertCommand.Sqlite(yhteys)
                sovitin.UpdateCommand = UpdateCommand.Sqlite(yhteys)
                sovitin.DeleteCommand = DeleteCommand.Sqlite(yhteys)
                AddHandler sovitin.RowUpdated, AddressOf Paivitetty
                Return sovitin.Update(dataSet)
            End Using
        End Function

        Private Function Uusi(ByVal yhteys As SqliteConnection) As SqliteDataAdapter
            Dim sovitin As New SqliteDataAdapter(SelectCommand.Sqlite(yhteys))
            Dim kartta As DataTableMapping
            For Each kartta In TableMappings
                sovitin.TableMappings.Add(kartta.SourceTable, kartta.DataSetTable)
            Next
            Return sovitin
        End Function

        Private Sub Paivitetty(ByVal sender As Object, ByVal e As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, New OleDbRowUpdatedEventArgs(e.Row, e.Command, e.StatementType, e.TableMapping))
        End Sub
    End Class

End Namespace
