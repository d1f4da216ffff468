Namespace Global.Support
''' <summary>
''' Invoke, Apply and Run all return the same collection; Apply and Run only forward to Invoke, so a
''' change made in Invoke reaches all three.
''' </summary>
Friend NotInheritable Class UnitHolder
    ''' <summary>
    ''' The view's columns.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView) As DevExpress.XtraGrid.Columns.GridColumnCollection
        Return view.Columns
    End Function

    Friend Shared Function Apply(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView) As DevExpress.XtraGrid.Columns.GridColumnCollection
        Return Invoke(view)
    End Function

    ''' <summary>
    ''' Run and Apply do the same thing, so callers may use either name.
    ''' </summary>
    Friend Shared Function Run(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView) As DevExpress.XtraGrid.Columns.GridColumnCollection
        Return Invoke(view)
    End Function
End Class
End Namespace
