Imports System.ComponentModel
Imports System.Data.OleDb

''' <summary>
''' Typed data set of the archive: the Measurements table with the columns of a measurement file.
''' </summary>
<Serializable(), DesignerCategory("code")> _
Public Class MainDS
    Inherits DataSet
    ''' <summary>
    ''' Created together with the data set and added to Tables in the constructor, so Measurements
    ''' always returns the table that Tables holds.
    ''' </summary>
    Private ReadOnly _measurements As New MeasurementsDataTable

    Public Sub New()
        DataSetName = "MainDS"
        Tables.Add(_measurements)
    End Sub

    Public ReadOnly Property Measurements As MeasurementsDataTable
        Get
            Return _measurements
        End Get
    End Property

    <Serializable()> _
    Public Class MeasurementsDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Measurements")
            ' Rows created in memory are numbered from 0 upward (the default seed and step), while
            ' rows loaded by Fill keep the IDs stored in the file.
            Dim id As DataColumn = Columns.Add("ID", GetType(Integer))
            id.AutoIncrement = True
            Columns.Add("MeasureTime", GetType(DateTime))
            For Each name As String In {"Pressure", "Humidity", "AirTemperature", "WaterTemperature"}
                Columns.Add(name, GetType(Double))
            Next
            ' These names, AirTempStaus included, are matched by name by the SELECT in Fill and by
            ' the row properties, so a rename must be made in all three places.
            For Each name As String In {"PressureStatus", "HumidityStatus", "AirTempStaus", "WaterTempStatus"}
                Columns.Add(name, GetType(Integer))
            Next
            ' With ID as the key, a Fill that does not clear the table updates a row whose ID is
            ' already present instead of adding a duplicate.
            PrimaryKey = New DataColumn() {id}
        End Sub

        ''' <summary>
        ''' Together with NewRowFromBuilder, this makes NewRow and Fill create MeasurementsRow
        ''' objects, so every row of this table can be cast to that type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(MeasurementsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New MeasurementsRow(builder)
        End Function
    End Class

    Public Class MeasurementsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property ID As Integer
            Get
                ' The columns allow nulls, and CInt, CDbl and CDate throw InvalidCastException on
                ' DBNull, so reading a property whose field is empty throws.
                Return CInt(Me("ID"))
            End Get
        End Property

        Public ReadOnly Property MeasureTime As DateTime
            Get
                Return CDate(Me("MeasureTime"))
            End Get
        End Property

        Public ReadOnly Property Pressure As Double
            Get
                Return CDbl(Me("Pressure"))
            End Get
        End Property

        Public ReadOnly Property Humidity As Double
            Get
                Return CDbl(Me("Humidity"))
            End Get
        End Property

        Public ReadOnly Property AirTemperature As Double
            Get
                Return CDbl(Me("AirTemperature"))
            End Get
        End Property

        Public ReadOnly Property WaterTemperature As Double
            Get
                Return CDbl(Me("WaterTemperature"))
            End Get
        End Property

        ''' <summary>
        ''' Only the status fields have setters; setting one marks the row as Modified in its table.
        ''' </summary>
        Public Property PressureStatus As Integer
            Get
                Return CInt(Me("PressureStatus"))
            End Get
            Set(ByVal value As Integer)
                Me("PressureStatus") = value
            End Set
        End Property

        Public Property HumidityStatus As Integer
            Get
                Return CInt(Me("HumidityStatus"))
            End Get
            Set(ByVal value As Integer)
                Me("HumidityStatus") = value
            End Set
        End Property

        Public Property AirTempStaus As Integer
            Get
                Return CInt(Me("AirTempStaus"))
            End Get
            Set(ByVal value As Integer)
                Me("AirTempStaus") = value
            End Set
        End Property

        Public Property WaterTempStatus As Integer
            Get
                Return CInt(Me("WaterTempStatus"))
            End Get
            Set(ByVal value As Integer)
                Me("WaterTempStatus") = value
            End Set
        End Property
    End Class
End Class

Namespace MainDSTableAdapters
    ''' <summary>Fills the Measurements table from the measurement file that Connection opens.</summary>
    Public Class MeasurementsTableAdapter
        Inherits Component

        Public Property Connection As OleDbConnection
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As MainDS.MeasurementsDataTable) As Integer
            ' ClearBeforeFill defaults to True, so each Fill replaces the table's contents rather
            ' than merging into them.
            If ClearBeforeFill Then dataTable.Clear()
            ' Connection must be set first; OleDbDataAdapter opens a closed connection for the
            ' query and closes it again afterwards.
            Using adapter As New OleDbDataAdapter("SELECT ID, MeasureTime, Pressure, Humidity, AirTemperature, WaterTemperature, PressureStatus, HumidityStatus, AirTempStaus, WaterTempStatus FROM Measurements", Connection)
                ' Returns the number of rows added or refreshed from the file.
                Return adapter.Fill(dataTable)
            End Using
        End Function
    End Class
End Namespace
