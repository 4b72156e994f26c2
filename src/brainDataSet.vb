''' <summary>
''' The data sets and table adapters that Form1's designer creates. Nothing fills them: Form1 reads
''' and writes its notes through OleDb. Each holds the one table its BindingSource names.
''' </summary>
Public Class brainDataSet
    Inherits DataSet

    ''' <summary>
    ''' The public constructor chains to the protected one with "Datensatz", so brainDataSet,
    ''' brainDataSet1, brainDataSet2 and brainDataSet3 each hold one table named Datensatz.
    ''' </summary>
    Public Sub New()
        Me.New("Datensatz")
    End Sub

    ''' <summary>
    ''' Adds a table with the given name and gives it a single column, Bezeichnung; a subclass picks
    ''' the table name through the constructor it chains to.
    ''' </summary>
    Protected Sub New(tableName As String)
        Tables.Add(tableName).Columns.Add("Bezeichnung")
    End Sub

End Class

Public Class brainDataSet1
    Inherits brainDataSet
End Class

Public Class brainDataSet2
    Inherits brainDataSet
End Class

Public Class brainDataSet3
    Inherits brainDataSet
End Class

Public Class brainDataSet4
    Inherits brainDataSet

    ''' <summary>
    ''' brainDataSet5 and brainDataSet6 declare no constructor, so their implicit one calls this
    ''' one, and all three hold a single table Datensatz1 with only the Bezeichnung column.
    ''' </summary>
    Public Sub New()
        MyBase.New("Datensatz1")
    End Sub

End Class

Public Class brainDataSet5
    Inherits brainDataSet4
End Class

Public Class brainDataSet6
    Inherits brainDataSet4
End Class

Namespace brainDataSetTableAdapters

    Public Class DatensatzTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' An auto-property that is stored and returned as set; every adapter class below inherits
        ''' from this one and adds nothing of its own.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean

    End Class

End Namespace

Namespace brainDataSet1TableAdapters

    Public Class DatensatzTableAdapter
        Inherits brainDataSetTableAdapters.DatensatzTableAdapter
    End Class

End Namespace

Namespace brainDataSet2TableAdapters

    Public Class DatensatzTableAdapter
        Inherits brainDataSetTableAdapters.DatensatzTableAdapter
    End Class

End Namespace

Namespace brainDataSet3TableAdapters

    Public Class DatensatzTableAdapter
        Inherits brainDataSetTableAdapters.DatensatzTableAdapter
    End Class

End Namespace

Namespace brainDataSet4TableAdapters

    ''' <summary>
    ''' The adapter classes differ only in namespace and name, which follows the table of their data
    ''' set: Datensatz for sets 1 to 3, Datensatz1 for sets 4 to 6.
    ''' </summary>
    Public Class Datensatz1TableAdapter
        Inherits brainDataSetTableAdapters.DatensatzTableAdapter
    End Class

End Namespace

Namespace brainDataSet5TableAdapters

    Public Class Datensatz1TableAdapter
        Inherits brainDataSetTableAdapters.DatensatzTableAdapter
    End Class

End Namespace

Namespace brainDataSet6TableAdapters

    Public Class Datensatz1TableAdapter
        Inherits brainDataSetTableAdapters.DatensatzTableAdapter
    End Class

End Namespace
