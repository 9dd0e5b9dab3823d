Namespace evteno2DataSetΠαραστTableAdapters
    
    Partial Public Class ΠαραστατικάTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Αριθμός As Global.System.Nullable(Of Long), ByVal ΣυναλλασσόμενοςGUID As Global.System.Nullable(Of System.Guid), ByVal ΗμερομηνίαΔημιουργίας As Global.System.Nullable(Of Date), ByVal ΗμερομηνίαΠαραστατικού As Global.System.Nullable(Of Date), ByVal ΗμερομηνίαΕναρξηςΑποστολής As Global.System.Nullable(Of Date), ByVal ΔιεύθυνσηΠαράδοσηςGUID As Global.System.Nullable(Of System.Guid), ByVal ΔιεύθυνσηΠαράδοσης As String, ByVal Παρατήρηση As String, ByVal Παραστατικό As String, ByVal ΚωδικόςΠαραστατικούGUID As Global.System.Nullable(Of System.Guid), ByVal Εκτυπωμένο As Global.System.Nullable(Of Boolean), ByVal Κλειδωμένο As Global.System.Nullable(Of Boolean), ByVal Αριθμημένο As Global.System.Nullable(Of Boolean), ByVal ΚατηγορίαΦΠΑGUID As Global.System.Nullable(Of System.Guid), ByVal ΤρόποςΠληρωμήςGUID As Global.System.Nullable(Of System.Guid), ByVal ΣκοπόςΔιακίνησης As String, ByVal ΗμερομηνίαΕξόφλησης As Global.System.Nullable(Of Date), ByVal ΣχετικήΕίσπραξηΠληρωμήΠαρGUID As Global.System.Nullable(Of System.Guid), ByVal ΣεΕκκρεμότητα As Global.System.Nullable(Of Boolean), ByVal ΠροσΜετασχ As Global.System.Nullable(Of System.Guid), ByVal ΕίναιΑκυρωμένο As Global.System.Nullable(Of Boolean), ByVal ΑριθμόςΑκυρωτικού As Global.System.Nullable(Of Long), ByVal ΗμερομηνίαΑκυρωτικού As Global.System.Nullable(Of Date), ByVal ΑκυρωτικόΠαραστατικό As String, ByVal ΑξίαΚίνησηςΕιδών As Global.System.Nullable(Of Decimal), ByVal ΑξίαΚίνησηςΧρηματ As Global.System.Nullable(Of Decimal), ByVal ΑΠΧ_GUID As Global.System.Nullable(Of System.Guid), ByVal ΠωλητήςID As Global.System.Nullable(Of System.Guid), ByVal ΩραΑποστολής As Global.System.Nullable(Of Date), ByVal ΑυτοκίνητοID As Global.System.Nullable(Of System.Guid), ByVal ΕιδικόΚείμενο1 As String, ByVal ΕιδικόΚείμενο2 As String, ByVal Αιτιολογία As String, ByVal ΚαθαρήΑξία As Global.System.Nullable(Of Decimal), ByVal ΑξίαΦΠΑ As Global.System.Nullable(Of Decimal), ByVal Κρατήσεις As Global.System.Nullable(Of Decimal), ByVal Πληρωτέο As Global.System.Nullable(Of Decimal), ByVal ΚρατήσειςGUID As Global.System.Nullable(Of System.Guid), ByVal Flag1 As Global.System.Nullable(Of Boolean), ByVal ΣΝGuid As Global.System.Nullable(Of System.Guid), ByVal Συναλ1ΑποστολέαςGUID As Global.System.Nullable(Of System.Guid), ByVal Συναλ2ΕντολέαςGUID As Global.System.Nullable(Of System.Guid), ByVal Συναλ3ΠαραλήπτηςGUID As Global.System.Nullable(Of System.Guid), ByVal Συναλ1ΑποστολέαςΧρέωση As Global.System.Nullable(Of Boolean), ByVal Συναλ2ΕντολέαςΧρέωση As Global.System.Nullable(Of Boolean), ByVal Συναλ3ΠαραλήπτηςΧρέωση As Global.System.Nullable(Of Boolean), ByVal Flag2 As Global.System.Nullable(Of Boolean), ByVal Αξία1 As Global.System.Nullable(Of Single), ByVal ΑυτοκίνητοΣυναλλGUID As Global.System.Nullable(Of System.Guid), ByVal Σχετικά As String, ByVal ΑριθμητήςΗμερολογίουGUID As Global.System.Nullable(Of System.Guid), ByVal ΑριθμόςΗμερολογίου As Global.System.Nullable(Of Integer), ByVal ΠαραστατικόΗμερολογίου As String, ByVal ΗμερομηνίαΗμερολογίου As Global.System.Nullable(Of Date), ByVal flag3 As Global.System.Nullable(Of Boolean), ByVal GuidForUpdate As Global.System.Nullable(Of System.Guid), ByVal LastUpdate As Global.System.Nullable(Of Date), ByVal ΣυντΧρεώσηςΣυναλ As Global.System.Nullable(Of Integer), ByVal ΣυντΠίστωσηςΣυναλ As Global.System.Nullable(Of Integer), ByVal ΣυνδεδεμένοΠαραστGUID As Global.System.Nullable(Of System.Guid), ByVal Συναλ4ΤελικόςΑγοραστήςGUID As Global.System.Nullable(Of System.Guid), ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Ημερομηνία1 As Global.System.Nullable(Of Date), ByVal Ημερομηνία2 As Global.System.Nullable(Of Date), ByVal Ημερομηνία3 As Global.System.Nullable(Of Date), ByVal Ημερομηνία4 As Global.System.Nullable(Of Date), ByVal Αριθμός1 As Global.System.Nullable(Of Single), ByVal Αριθμός2 As Global.System.Nullable(Of Single), ByVal Αριθμός3 As Global.System.Nullable(Of Single), ByVal Αριθμός4 As Global.System.Nullable(Of Single), ByVal ΣυσκευασίαKόλα As Global.System.Nullable(Of Single), ByVal ΣυσκευασίαΕίδος As String, ByVal ΣυσκευασίαΠεριεχόμενο As String, ByVal ΣυσκευασίαPicking As String, ByVal ΑΠΧ_GUID_Από As Global.System.Nullable(Of System.Guid), ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String, ByVal ΑκυρωτικόGUID As Global.System.Nullable(Of System.Guid), ByVal Παραλαβών As String, ByVal Εκδότης As String, ByVal ΑρΚυκλΣυναλλ As String, ByVal ΣυνολικήΠοσότητα As Global.System.Nullable(Of Decimal), ByVal ΕργουGUID As Global.System.Nullable(Of System.Guid), ByVal ΤιμοκατάλογοςGUID As Global.System.Nullable(Of System.Guid), ByVal Πόντοι As Global.System.Nullable(Of Decimal), ByVal Original_id As System.Guid) As Integer
            Return Me.Update(Original_id, Αριθμός, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΔημιουργίας, ΗμερομηνίαΠαραστατικού, ΗμερομηνίαΕναρξηςΑποστολής, ΔιεύθυνσηΠαράδοσηςGUID, ΔιεύθυνσηΠαράδοσης, Παρατήρηση, Παραστατικό, ΚωδικόςΠαραστατικούGUID, Εκτυπωμένο, Κλειδωμένο, Αριθμημένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, ΣκοπόςΔιακίνησης, ΗμερομηνίαΕξόφλησης, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, ΣεΕκκρεμότητα, ΠροσΜετασχ, ΕίναιΑκυρωμένο, ΑριθμόςΑκυρωτικού, ΗμερομηνίαΑκυρωτικού, ΑκυρωτικόΠαραστατικό, ΑξίαΚίνησηςΕιδών, ΑξίαΚίνησηςΧρηματ, ΑΠΧ_GUID, ΠωλητήςID, ΩραΑποστολής, ΑυτοκίνητοID, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, Αιτιολογία, ΚαθαρήΑξία, ΑξίαΦΠΑ, Κρατήσεις, Πληρωτέο, ΚρατήσειςGUID, Flag1, ΣΝGuid, Συναλ1ΑποστολέαςGUID, Συναλ2ΕντολέαςGUID, Συναλ3ΠαραλήπτηςGUID, Συναλ1ΑποστολέαςΧρέωση, Συναλ2ΕντολέαςΧρέωση, Συναλ3ΠαραλήπτηςΧρέωση, Flag2, Αξία1, ΑυτοκίνητοΣυναλλGUID, Σχετικά, ΑριθμητήςΗμερολογίουGUID, ΑριθμόςΗμερολογίου, ΠαραστατικόΗμερολογίου, ΗμερομηνίαΗμερολογίου, flag3, GuidForUpdate, LastUpdate, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, ΣυνδεδεμένοΠαραστGUID, Συναλ4ΤελικόςΑγοραστήςGUID, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΣυσκευασίαKόλα, ΣυσκευασίαΕίδος, ΣυσκευασίαΠεριεχόμενο, ΣυσκευασίαPicking, ΑΠΧ_GUID_Από, ΓΓΠΣΑριθμόςΦοροκάρτας, ΑκυρωτικόGUID, Παραλαβών, Εκδότης, ΑρΚυκλΣυναλλ, ΣυνολικήΠοσότητα, ΕργουGUID, ΤιμοκατάλογοςGUID, Πόντοι, Original_id)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQuery_ΟμάδαΠαραστατικών_idΠαρ(ByVal id As System.Guid) As String
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(id,System.Guid)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,String)
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQuery_ΥπόλοιποΣυναλλασσόμενου(ByVal ΣυναλλασσόμενοςGUID As Global.System.Nullable(Of System.Guid)) As Global.System.Nullable(Of Decimal)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            If (ΣυναλλασσόμενοςGUID.HasValue = true) Then
                command.Parameters(0).Value = CType(ΣυναλλασσόμενοςGUID.Value,System.Guid)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Decimal)()
            Else
                Return New Global.System.Nullable(Of Decimal)(CType(returnValue,Decimal))
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQueryΕκκαθάρισηΔιορθωτικήςΑπόΦυσικήΑπογραφή(ByVal idpar As Global.System.Nullable(Of System.Guid)) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(4)
            If (idpar.HasValue = true) Then
                command.Parameters(0).Value = CType(idpar.Value,System.Guid)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return returnValue
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarQueryΝέοςΑριθμόςΠαραστατικούΧωρίςΤοΤρέχωνIDΠαρ(ByVal ΠαρΚωδGUID As System.Guid, ByVal ΔιάφοροΤουΤρέχονIDΠαρ As System.Guid) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(5)
            command.Parameters(0).Value = CType(ΠαρΚωδGUID,System.Guid)
            command.Parameters(1).Value = CType(ΔιάφοροΤουΤρέχονIDΠαρ,System.Guid)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return returnValue
            End If
        End Function
    End Class
    
End Namespace
