Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The class holds no resources, so Dispose only sets a flag.
''' </summary>
Public Class LookUpRepository
    Implements IDisposable


    ''' <summary>
    ''' γεμίζει την στήλη ονομαΠεδιου της GridView
    ''' με ένα RepositoryItemLookUpEdit
    ''' </summary>
    ''' <param name="gv">Ορίζει την GridView</param>
    ''' <param name="ονομαΠεδιου">Ορίζει το ΟνομαΠεδίου που θα συμπληρωθεί στο Gridview</param>
    ''' <param name="connString">Ορίζει το ConnectionString</param>
    ''' <param name="sq">Ορίζει το SQLCommandText</param>
    ''' <param name="valueMember">Ορίζει το ValueMember</param>
    Public Sub γεμισεLookUpRepository(ByVal gv As GridView,
                                      ByVal ονομαΠεδιου As String,
                                      ByVal connString As String, ByVal sq As String,
                                      ByVal valueMember As String, ByVal displayMember As String)

        Using dt As New DataTable

            ' Any exception is swallowed here, including a column name missing from the grid, and
            ' the grid column keeps its previous editor.
            Try
                Using adma As New MdlExecuteSQL(connString)
                    dt.Merge(adma.SelectRows_ToDataset_ΜεΕνανΠίνακα(sq).Tables(0))
                End Using

                ' A new repository item is created on every call and is owned by the grid column
                ' it is assigned to.
                Dim ripe As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()


                gv.Columns(ονομαΠεδιου).ColumnEdit = ripe
                With ripe
                    .DataSource = dt

                    .DisplayMember = displayMember
                    .ValueMember = valueMember
                    .PopulateColumns()
                    ' PopulateColumns makes one popup column per field, and the first one is
                    ' hidden, so the key field should come first.
                    .Columns(0).Visible = False
                End With

            Catch ex As Exception
            End Try

        End Using


    End Sub
#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub


    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
