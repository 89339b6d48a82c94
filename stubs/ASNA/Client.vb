' Stand-in for the ASNA DataGate client, which can't be had: record-set base classes and field
' attributes. The attributes are metadata only; nothing reads them.
Imports ASNA.DataGate.Common

Namespace ASNA.DataGate.Client
    Public Class DirectionAttribute
        Inherits Attribute
        Public Sub New(direction As Integer)
        End Sub
    End Class

    Public Class FieldTypeAttribute
        Inherits Attribute
        Public Sub New(type As DataTypes)
        End Sub
    End Class

    Public Class VectorLengthAttribute
        Inherits Attribute
        Public Sub New(length As Integer)
        End Sub
    End Class

    Public Class FixedDecimalAttribute
        Inherits Attribute
        Public Sub New(precision As Integer, scale As Integer)
        End Sub
    End Class

    ''' <summary>
    ''' A typed record set: its schema (read by the subclass's Initialize, which the constructor
    ''' runs) has one table per record format. The record views made over it register here.
    ''' </summary>
    <Serializable>
    Public Class AdgDataSet
        Inherits DataSet

        Friend ReadOnly Views As New List(Of AdgTable)

        Public Sub New(dataSetName As String)
            MyBase.New(dataSetName)
            Initialize()
        End Sub

        Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Public Overridable Sub Initialize()
        End Sub

        Public Overridable Sub InitializeFormats()
        End Sub
    End Class

    ''' <summary>The record buffer of one format: a detached row of the format's table.</summary>
    <Serializable>
    Public Class AdgTable
        Private ReadOnly bufferRow As DataRow

        Public Sub New(table As DataTable, dataSet As AdgDataSet)
            bufferRow = ASNA.VisualRPG.Runtime.RecordStore.NewRow(table)
            dataSet.Views.Add(Me)
        End Sub

        Public ReadOnly Property Row As DataRow
            Get
                Return bufferRow
            End Get
        End Property
    End Class

    ''' <summary>A key buffer: a detached row of the key format's shared table.</summary>
    Public Class AdgKeyTable
        Private ReadOnly keyRow As DataRow

        Public Sub New(keyFormat As DataTable)
            keyRow = ASNA.VisualRPG.Runtime.RecordStore.NewRow(keyFormat)
        End Sub

        Public ReadOnly Property Row As DataRow
            Get
                Return keyRow
            End Get
        End Property

        Public Property KeyPartCount As Integer
    End Class

    ''' <summary>Host program call; no program in this stand-in calls a host program.</summary>
    Public Class As400Program
        Public Sub ObjectToParm(value As Object, parmName As String, parms As Integer())
            Throw New NotSupportedException("No host programs in the stand-in")
        End Sub

        Public Function ParmToObject(type As Type, parmName As String, parms As Integer()) As Object
            Throw New NotSupportedException("No host programs in the stand-in")
        End Function
    End Class
End Namespace
