Namespace evteno2DataSetΠαραστTableAdapters
    
    Partial Public Class ΠαραστατικάTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal id As System.Guid,  _
                    ByVal Αριθμός As Global.System.Nullable(Of Long),  _
                    ByVal ΣυναλλασσόμενοςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΗμερομηνίαΔημιουργίας As Global.System.Nullable(Of Date),  _
                    ByVal ΗμερομηνίαΠαραστατικού As Global.System.Nullable(Of Date),  _
                    ByVal ΗμερομηνίαΕναρξηςΑποστολής As Global.System.Nullable(Of Date),  _
                    ByVal ΔιεύθυνσηΠαράδοσηςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΔιεύθυνσηΠαράδοσης As String,  _
                    ByVal Παρατήρηση As String,  _
                    ByVal Παραστατικό As String,  _
                    ByVal ΚωδικόςΠαραστατικούGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Εκτυπωμένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Κλειδωμένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Αριθμημένο As Global.System.Nullable(Of Boolean),  _
                    ByVal ΚατηγορίαΦΠΑGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΤρόποςΠληρωμήςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΣκοπόςΔιακίνησης As String,  _
                    ByVal ΗμερομηνίαΕξόφλησης As Global.System.Nullable(Of Date),  _
                    ByVal ΣχετικήΕίσπραξηΠληρωμήΠαρGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΣεΕκκρεμότητα As Global.System.Nullable(Of Boolean),  _
                    ByVal ΠροσΜετασχ As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΕίναιΑκυρωμένο As Global.System.Nullable(Of Boolean),  _
                    ByVal ΑριθμόςΑκυρωτικού As Global.System.Nullable(Of Long),  _
                    ByVal ΗμερομηνίαΑκυρωτικού As Global.System.Nullable(Of Date),  _
                    ByVal ΑκυρωτικόΠαραστατικό As String,  _
                    ByVal ΑξίαΚίνησηςΕιδών As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΚίνησηςΧρηματ As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑΠΧ_GUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΠωλητήςID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΩραΑποστολής As Global.System.Nullable(Of Date),  _
                    ByVal ΑυτοκίνητοID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΕιδικόΚείμενο1 As String,  _
                    ByVal ΕιδικόΚείμενο2 As String,  _
                    ByVal Αιτιολογία As String,  _
                    ByVal ΚαθαρήΑξία As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΦΠΑ As Global.System.Nullable(Of Decimal),  _
                    ByVal Κρατήσεις As Global.System.Nullable(Of Decimal),  _
                    ByVal Πληρωτέο As Global.System.Nullable(Of Decimal),  _
                    ByVal ΚρατήσειςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Flag1 As Global.System.Nullable(Of Boolean),  _
                    ByVal ΣΝGuid As Global.System.Nullable(Of System.Guid),  _
                    ByVal Συναλ1ΑποστολέαςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Συναλ2ΕντολέαςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Συναλ3ΠαραλήπτηςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Συναλ1ΑποστολέαςΧρέωση As Global.System.Nullable(Of Boolean),  _
                    ByVal Συναλ2ΕντολέαςΧρέωση As Global.System.Nullable(Of Boolean),  _
                    ByVal Συναλ3ΠαραλήπτηςΧρέωση As Global.System.Nullable(Of Boolean),  _
                    ByVal Flag2 As Global.System.Nullable(Of Boolean),  _
                    ByVal Αξία1 As Global.System.Nullable(Of Single),  _
                    ByVal ΑυτοκίνητοΣυναλλGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Σχετικά As String,  _
                    ByVal ΑριθμητήςΗμερολογίουGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΑριθμόςΗμερολογίου As Global.System.Nullable(Of Integer),  _
                    ByVal ΠαραστατικόΗμερολογίου As String,  _
                    ByVal ΗμερομηνίαΗμερολογίου As Global.System.Nullable(Of Date),  _
                    ByVal flag3 As Global.System.Nullable(Of Boolean),  _
                    ByVal GuidForUpdate As Global.System.Nullable(Of System.Guid),  _
                    ByVal LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal ΣυντΧρεώσηςΣυναλ As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυντΠίστωσηςΣυναλ As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυνδεδεμένοΠαραστGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Συναλ4ΤελικόςΑγοραστήςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal Ημερομηνία1 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία2 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία3 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία4 As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός1 As Global.System.Nullable(Of Single),  _
                    ByVal Αριθμός2 As Global.System.Nullable(Of Single),  _
                    ByVal Αριθμός3 As Global.System.Nullable(Of Single),  _
                    ByVal Αριθμός4 As Global.System.Nullable(Of Single),  _
                    ByVal ΣυσκευασίαKόλα As Global.System.Nullable(Of Single),  _
                    ByVal ΣυσκευασίαΕίδος As String,  _
                    ByVal ΣυσκευασίαΠεριεχόμενο As String,  _
                    ByVal ΣυσκευασίαPicking As String,  _
                    ByVal ΑΠΧ_GUID_Από As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String,  _
                    ByVal ΑκυρωτικόGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Παραλαβών As String,  _
                    ByVal Εκδότης As String,  _
                    ByVal ΑρΚυκλΣυναλλ As String,  _
                    ByVal ΣυνολικήΠοσότητα As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕργουGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΤιμοκατάλογοςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Πόντοι As Global.System.Nullable(Of Decimal)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Αριθμός.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Αριθμός.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλασσόμενοςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΣυναλλασσόμενοςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΔημιουργίας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ΗμερομηνίαΔημιουργίας.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΠαραστατικού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ΗμερομηνίαΠαραστατικού.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΕναρξηςΑποστολής.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ΗμερομηνίαΕναρξηςΑποστολής.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΔιεύθυνσηΠαράδοσηςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΔιεύθυνσηΠαράδοσηςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΔιεύθυνσηΠαράδοσης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΔιεύθυνσηΠαράδοσης,String)
            End If
            If (Παρατήρηση Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Παρατήρηση,String)
            End If
            If (Παραστατικό Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Παραστατικό,String)
            End If
            If (ΚωδικόςΠαραστατικούGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΚωδικόςΠαραστατικούGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Εκτυπωμένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Εκτυπωμένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Κλειδωμένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Κλειδωμένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Αριθμημένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Αριθμημένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΚατηγορίαΦΠΑGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ΚατηγορίαΦΠΑGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ΤρόποςΠληρωμήςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ΤρόποςΠληρωμήςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΣκοπόςΔιακίνησης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ΣκοπόςΔιακίνησης,String)
            End If
            If (ΗμερομηνίαΕξόφλησης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ΗμερομηνίαΕξόφλησης.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ΣχετικήΕίσπραξηΠληρωμήΠαρGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ΣχετικήΕίσπραξηΠληρωμήΠαρGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΣεΕκκρεμότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ΣεΕκκρεμότητα.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ΠροσΜετασχ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ΠροσΜετασχ.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΕίναιΑκυρωμένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ΕίναιΑκυρωμένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ΑριθμόςΑκυρωτικού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ΑριθμόςΑκυρωτικού.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΑκυρωτικού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ΗμερομηνίαΑκυρωτικού.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ΑκυρωτικόΠαραστατικό Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ΑκυρωτικόΠαραστατικό,String)
            End If
            If (ΑξίαΚίνησηςΕιδών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ΑξίαΚίνησηςΕιδών.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΚίνησηςΧρηματ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ΑξίαΚίνησηςΧρηματ.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΑΠΧ_GUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ΑΠΧ_GUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΠωλητήςID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ΠωλητήςID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΩραΑποστολής.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ΩραΑποστολής.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ΑυτοκίνητοID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ΑυτοκίνητοID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικόΚείμενο1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ΕιδικόΚείμενο1,String)
            End If
            If (ΕιδικόΚείμενο2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ΕιδικόΚείμενο2,String)
            End If
            If (Αιτιολογία Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Αιτιολογία,String)
            End If
            If (ΚαθαρήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ΚαθαρήΑξία.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΦΠΑ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ΑξίαΦΠΑ.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Κρατήσεις.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Κρατήσεις.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Πληρωτέο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Πληρωτέο.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (ΚρατήσειςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(ΚρατήσειςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Flag1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Flag1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ΣΝGuid.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ΣΝGuid.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Συναλ1ΑποστολέαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Συναλ1ΑποστολέαςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Συναλ2ΕντολέαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Συναλ2ΕντολέαςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Συναλ3ΠαραλήπτηςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Συναλ3ΠαραλήπτηςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Συναλ1ΑποστολέαςΧρέωση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Συναλ1ΑποστολέαςΧρέωση.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Συναλ2ΕντολέαςΧρέωση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Συναλ2ΕντολέαςΧρέωση.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Συναλ3ΠαραλήπτηςΧρέωση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Συναλ3ΠαραλήπτηςΧρέωση.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Flag2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Flag2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Αξία1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Αξία1.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (ΑυτοκίνητοΣυναλλGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(ΑυτοκίνητοΣυναλλGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Σχετικά Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Σχετικά,String)
            End If
            If (ΑριθμητήςΗμερολογίουGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ΑριθμητήςΗμερολογίουGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (ΑριθμόςΗμερολογίου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(ΑριθμόςΗμερολογίου.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστατικόΗμερολογίου Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(ΠαραστατικόΗμερολογίου,String)
            End If
            If (ΗμερομηνίαΗμερολογίου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(ΗμερομηνίαΗμερολογίου.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (flag3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(flag3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (GuidForUpdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(GuidForUpdate.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΧρεώσηςΣυναλ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ΣυντΧρεώσηςΣυναλ.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΠίστωσηςΣυναλ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(ΣυντΠίστωσηςΣυναλ.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ΣυνδεδεμένοΠαραστGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(ΣυνδεδεμένοΠαραστGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Συναλ4ΤελικόςΑγοραστήςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Συναλ4ΤελικόςΑγοραστήςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Κείμενο1,String)
            End If
            If (Κείμενο2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(Κείμενο2,String)
            End If
            If (Κείμενο3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Κείμενο3,String)
            End If
            If (Κείμενο4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Κείμενο4,String)
            End If
            If (Ημερομηνία1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Ημερομηνία1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Ημερομηνία2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Ημερομηνία3.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Ημερομηνία4.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Αριθμός1.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Αριθμός2.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Αριθμός3.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(Αριθμός4.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (ΣυσκευασίαKόλα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(ΣυσκευασίαKόλα.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (ΣυσκευασίαΕίδος Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(ΣυσκευασίαΕίδος,String)
            End If
            If (ΣυσκευασίαΠεριεχόμενο Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(ΣυσκευασίαΠεριεχόμενο,String)
            End If
            If (ΣυσκευασίαPicking Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(ΣυσκευασίαPicking,String)
            End If
            If (ΑΠΧ_GUID_Από.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(ΑΠΧ_GUID_Από.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (ΓΓΠΣΑριθμόςΦοροκάρτας Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(ΓΓΠΣΑριθμόςΦοροκάρτας,String)
            End If
            If (ΑκυρωτικόGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(ΑκυρωτικόGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Παραλαβών Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(Παραλαβών,String)
            End If
            If (Εκδότης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(Εκδότης,String)
            End If
            If (ΑρΚυκλΣυναλλ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(ΑρΚυκλΣυναλλ,String)
            End If
            If (ΣυνολικήΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(ΣυνολικήΠοσότητα.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (ΕργουGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(ΕργουGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (ΤιμοκατάλογοςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(ΤιμοκατάλογοςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Πόντοι.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(Πόντοι.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
