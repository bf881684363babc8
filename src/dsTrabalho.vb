' Extends the dataset with a hook that runs on column changes in the Amostragens table, and a
' further table class with no members.
Partial Class dsTrabalho

    Partial Class AmostragensDataTable

        ''' <summary>
        ''' Runs before each proposed value is stored in a row, so e.ProposedValue can still be
        ''' inspected or replaced here.
        ''' </summary>
        Private Sub AmostragensDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.RP_MaxN1Column.ColumnName) Then
            End If
        End Sub

    End Class

    Public Class Amostragens1DataTable


    End Class
End Class
