' Stands in for the DevExpress XtraGrid (its DevExpress.Data enums and the namespaces the program's files import),
' built on a WinForms DataGridView. See GridControl.vb.

Namespace DevExpress.Data

    ''' <summary>Sort order of a column (designer value only; the stand-in does not sort by it).</summary>
    Public Enum ColumnSortOrder
        None
    End Enum

    ''' <summary>Kind of footer summary of a grid column. Sum is shown under the grid.</summary>
    Public Enum SummaryItemType
        None
        Sum
    End Enum

End Namespace

Namespace DevExpress.Data.Filtering
    ''' <summary>Only makes the namespace exist: files import it but use nothing from it.</summary>
    Public NotInheritable Class FilteringNamespace
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Preview
    ''' <summary>Only makes the namespace exist: files import it but use nothing from it.</summary>
    Public NotInheritable Class PreviewNamespace
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting
    ''' <summary>Only makes the namespace exist: files import it but use nothing from it.</summary>
    Public NotInheritable Class PrintingNamespace
        Private Sub New()
        End Sub
    End Class
End Namespace
