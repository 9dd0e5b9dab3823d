' Writes one row to the database through the adapter's prepared insert command and reports how
' many rows the database says were affected. Insert copies each of its 33 arguments into the
' insert command's parameter at the same position, so the argument order must match the parameter
' order of that command. An argument without a value (an empty Nullable or a Nothing string) is
' sent as DBNull, which stores SQL NULL in that column. The method then runs the command on its
' connection, opening the connection only if it is not already open. Afterwards it closes the
' connection only if it was closed before the call, so the caller's connection state is left as it
' was. Option Strict Off permits implicit narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On

Namespace evteno2DataSetΠαραστTableAdapters
    
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' DebuggerNonUserCode lets the debugger step over this method. DataObjectMethod with
        ''' Insert and True marks it as the default insert method that data-source designers, such
        ''' as an ObjectDataSource, pick up by reflection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal id As System.Guid, ByVal Ποσότητα As Global.System.Nullable(Of Integer), ByVal ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid), ByVal Περιγραφή As String, ByVal ΑποθήκηςΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΑγορώνΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠίστωσηΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠίστωσηΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΧρέωσηΑξία As Global.System.Nullable(Of Integer), ByVal ΑποθήκηςΧρέωσηΠοσότητα As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΤελικήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠίστωση As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΤελικήΑξία As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΧρέωση As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΛοιπέςΠιστώσεις As Global.System.Nullable(Of Integer), ByVal ΣυναλλασΛοιπέςΧρεώσεις As Global.System.Nullable(Of Integer), ByVal ΕπιρεάζειΚτήσεις As Global.System.Nullable(Of Boolean), ByVal ΕπιρεάζειΑναλώσεις As Global.System.Nullable(Of Boolean), ByVal ΑφοράΕκπτωση As Global.System.Nullable(Of Boolean)) As Integer
            ' id is a plain Guid, not Nullable, so parameter 0 always gets a real value and never
            ' DBNull; the CType here does not change the value.
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            ' Each Nullable argument uses the same two-way choice. For example, Ποσότητα = 5 sends
            ' 5, and Ποσότητα = Nothing, whose HasValue is False, sends DBNull.Value so the column
            ' is stored as NULL. Reading .Value without this check would throw on an empty
            ' Nullable.
            If (Ποσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Ποσότητα.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            ' The document GUID is optional, unlike id. If it has no value, the row is inserted
            ' with a NULL reference in that column.
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            ' String is a reference type, so null is detected with Is Nothing rather than
            ' HasValue. Only Nothing becomes DBNull, and any other string is passed through as it
            ' is.
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Περιγραφή,String)
            End If
            ' Parameters 4 to 17 take the warehouse amounts in the argument order of the
            ' signature. Each one is set to its Integer value, or to DBNull when empty.
            If (ΑποθήκηςΑγορώνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ΑποθήκηςΑγορώνΚαθαρήΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΑγορώνΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΑποθήκηςΑγορώνΠοσότητα.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΑποθήκηςΚαθαρήΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠίστωσηΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΑποθήκηςΠίστωσηΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠίστωσηΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΑποθήκηςΠίστωσηΠοσότητα.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΑποθήκηςΠοσότητα.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ΑποθήκηςΠωλήσεωνΚαθαρήΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ΑποθήκηςΠωλήσεωνΠοσότητα.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΧρέωσηΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ΑποθήκηςΧρέωσηΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ΑποθήκηςΧρέωσηΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ΑποθήκηςΧρέωσηΠοσότητα.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            ' Parameters 18 to 29 take the transaction amounts in the same way. Their indices
            ' continue from the warehouse block, so inserting a new argument in the middle would
            ' shift every index after it.
            If (ΣυναλλασΑγορώνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ΣυναλλασΑγορώνΚαθαρήΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΑγορώνΤελικήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ΣυναλλασΑγορώνΤελικήΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠίστωση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ΣυναλλασΠίστωση.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ΣυναλλασΠωλήσεωνΚαθαρήΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΤελικήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ΣυναλλασΠωλήσεωνΤελικήΑξία.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΧρέωση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ΣυναλλασΧρέωση.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΛοιπέςΠιστώσεις.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ΣυναλλασΛοιπέςΠιστώσεις.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασΛοιπέςΧρεώσεις.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ΣυναλλασΛοιπέςΧρεώσεις.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            ' The last three parameters, 30 to 32, are nullable Booleans. As with the integers, an
            ' empty flag is stored as NULL rather than False.
            If (ΕπιρεάζειΚτήσεις.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ΕπιρεάζειΚτήσεις.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΕπιρεάζειΑναλώσεις.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ΕπιρεάζειΑναλώσεις.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ΑφοράΕκπτωση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ΑφοράΕκπτωση.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            ' The state is captured before anything is opened, so the Finally block can later tell
            ' whether this method opened the connection itself.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            ' ConnectionState is a flags enumeration, so the Open bit is tested with a bitwise
            ' And. For example, Closed (0) And Open (1) gives 0, which differs from Open, so the
            ' connection is opened. Open And Open gives 1, so an already open connection is used
            ' as it is.
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' If Open throws, the exception propagates before the Try block begins. The
                ' parameter values set above then stay on the command.
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery returns the number of rows the database reports as affected by
                ' the insert command.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' The connection is closed only if it was Closed on entry. A connection the caller
                ' opened beforehand stays open after this call, even when ExecuteNonQuery throws,
                ' because this check runs in Finally.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
