Namespace evteno2DataSetTableAdapters
    
    Partial Public Class ΣυναλλασσόμενοιQueriesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal id As Global.System.Guid,  _
                    ByVal Πόλη As String,  _
                    ByVal ΚατηγορίαΦΠΑGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΑΦΜ As String,  _
                    ByVal ΤΚ As String,  _
                    ByVal Κωδικός As String,  _
                    ByVal Ανενεργός As Global.System.Nullable(Of Boolean),  _
                    ByVal ΔΟΥGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Επωνυμία As String,  _
                    ByVal ΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal WebSite As String,  _
                    ByVal Τηλέφωνα As String,  _
                    ByVal Τηλέφωνο As String,  _
                    ByVal ΕναλΚωδικός As String,  _
                    ByVal Fax As String,  _
                    ByVal Διεύθυνση As String,  _
                    ByVal Σχόλια As String,  _
                    ByVal ΤρόποςΠληρωμήςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Επάγγελμα As String,  _
                    ByVal ΔΟΥ As String,  _
                    ByVal Υπόλοιπο As Global.System.Nullable(Of Single),  _
                    ByVal ΠωλητήςID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Ποσοστό As Global.System.Nullable(Of Decimal),  _
                    ByVal ΛογαριασμόςΓενΛογΩςΠελάτης As String,  _
                    ByVal ΛογαριασμόςΓενΛογΩςΠρομηθευτής As String,  _
                    ByVal ΗμερομηνίαΜεταβολής As Global.System.Nullable(Of Date),  _
                    ByVal ΤιμοκατάλογοςΠωλGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΤιμοκατάλογοςΑγοGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΕξαιρείταιΚΕΠΥΟ As Global.System.Nullable(Of Boolean),  _
                    ByVal ΚινητόΤηλ As String,  _
                    ByVal Ομάδα1 As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Νομός As String,  _
                    ByVal email As String,  _
                    ByVal ΕιδικόςΤιμοκατάλογος As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΟριοΠίστωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕλεγχοςΠλαφόν As Global.System.Nullable(Of Integer),  _
                    ByVal ΣτοιχείαΤραπεζών As String,  _
                    ByVal Αριθμός1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός4 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός5 As Global.System.Nullable(Of Decimal),  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal Κείμενο5 As String,  _
                    ByVal Πίνακας1 As String,  _
                    ByVal Πίνακας2 As String,  _
                    ByVal Πίνακας3 As String,  _
                    ByVal Πίνακας4 As String,  _
                    ByVal Πίνακας5 As String,  _
                    ByVal Ημερομηνία1 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία2 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία3 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία4 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία5 As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός6 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός7 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός8 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός9 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός10 As Global.System.Nullable(Of Decimal),  _
                    ByVal Κείμενο6 As String,  _
                    ByVal Κείμενο7 As String,  _
                    ByVal Κείμενο8 As String,  _
                    ByVal Κείμενο9 As String,  _
                    ByVal Κείμενο10 As String,  _
                    ByVal Πίνακας6 As String,  _
                    ByVal Πίνακας7 As String,  _
                    ByVal Πίνακας8 As String,  _
                    ByVal Πίνακας9 As String,  _
                    ByVal Πίνακας10 As String,  _
                    ByVal Ημερομηνία6 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία7 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία8 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία9 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία10 As Global.System.Nullable(Of Date),  _
                    ByVal ΚεντρικόGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΗμερομηνίαΑνοίγματος As Global.System.Nullable(Of Date),  _
                    ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String,  _
                    ByVal ΚλειδίΕπικοινωνίαςGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Χώρα As String,  _
                    ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΣυναλλΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΣυναλλΥποκατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός11 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός12 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός13 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός14 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός15 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός16 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός17 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός18 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός19 As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕχειΚάρταΜέλους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΚωδικόςSearchAny As String,  _
                    ByVal ΕπωνυμίαSearchAny As String,  _
                    ByVal ΜόνοΓιαΔιακίνησηΕιδών As Global.System.Nullable(Of Boolean),  _
                    ByVal ΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Global.System.Nullable(Of Boolean),  _
                    ByVal Υπεύθυνος As String,  _
                    ByVal ΕίδηΦασόνΕπικGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal ΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Ίδιώτης As Global.System.Nullable(Of Boolean),  _
                    ByVal ΌριοΠόντων As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_id As Global.System.Guid) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Πόλη Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Πόλη,String)
            End If
            If (ΚατηγορίαΦΠΑGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ΚατηγορίαΦΠΑGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ΑΦΜ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ΑΦΜ,String)
            End If
            If (ΤΚ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(ΤΚ,String)
            End If
            If (Κωδικός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Κωδικός,String)
            End If
            If (Ανενεργός.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Ανενεργός.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΔΟΥGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ΔΟΥGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Επωνυμία Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Επωνυμία,String)
            End If
            If (ΚατηγορίαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΚατηγορίαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (WebSite Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(WebSite,String)
            End If
            If (Τηλέφωνα Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Τηλέφωνα,String)
            End If
            If (Τηλέφωνο Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Τηλέφωνο,String)
            End If
            If (ΕναλΚωδικός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ΕναλΚωδικός,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Fax,String)
            End If
            If (Διεύθυνση Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Διεύθυνση,String)
            End If
            If (Σχόλια Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Σχόλια,String)
            End If
            If (ΤρόποςΠληρωμήςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ΤρόποςΠληρωμήςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Επάγγελμα Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Επάγγελμα,String)
            End If
            If (ΔΟΥ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(ΔΟΥ,String)
            End If
            If (Υπόλοιπο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Υπόλοιπο.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΠωλητήςID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(ΠωλητήςID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Ποσοστό.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Ποσοστό.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ΛογαριασμόςΓενΛογΩςΠελάτης Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(ΛογαριασμόςΓενΛογΩςΠελάτης,String)
            End If
            If (ΛογαριασμόςΓενΛογΩςΠρομηθευτής Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(ΛογαριασμόςΓενΛογΩςΠρομηθευτής,String)
            End If
            If (ΗμερομηνίαΜεταβολής.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(ΗμερομηνίαΜεταβολής.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΤιμοκατάλογοςΠωλGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(ΤιμοκατάλογοςΠωλGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΤιμοκατάλογοςΑγοGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(ΤιμοκατάλογοςΑγοGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΕξαιρείταιΚΕΠΥΟ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(ΕξαιρείταιΚΕΠΥΟ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΚινητόΤηλ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(ΚινητόΤηλ,String)
            End If
            If (Ομάδα1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Ομάδα1.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Νομός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Νομός,String)
            End If
            If (email Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(email,String)
            End If
            If (ΕιδικόςΤιμοκατάλογος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(ΕιδικόςΤιμοκατάλογος.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ΟριοΠίστωσης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(ΟριοΠίστωσης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΠλαφόν.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(ΕλεγχοςΠλαφόν.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ΣτοιχείαΤραπεζών Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(ΣτοιχείαΤραπεζών,String)
            End If
            If (Αριθμός1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Αριθμός1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Αριθμός2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Αριθμός3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Αριθμός4.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Αριθμός5.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Κείμενο1,String)
            End If
            If (Κείμενο2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Κείμενο2,String)
            End If
            If (Κείμενο3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Κείμενο3,String)
            End If
            If (Κείμενο4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Κείμενο4,String)
            End If
            If (Κείμενο5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Κείμενο5,String)
            End If
            If (Πίνακας1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Πίνακας1,String)
            End If
            If (Πίνακας2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Πίνακας2,String)
            End If
            If (Πίνακας3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Πίνακας3,String)
            End If
            If (Πίνακας4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Πίνακας4,String)
            End If
            If (Πίνακας5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Πίνακας5,String)
            End If
            If (Ημερομηνία1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Ημερομηνία1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Ημερομηνία2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Ημερομηνία3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Ημερομηνία4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Ημερομηνία5.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Αριθμός6.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Αριθμός7.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Αριθμός8.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Αριθμός9.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Αριθμός10.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Κείμενο6,String)
            End If
            If (Κείμενο7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Κείμενο7,String)
            End If
            If (Κείμενο8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Κείμενο8,String)
            End If
            If (Κείμενο9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Κείμενο9,String)
            End If
            If (Κείμενο10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Κείμενο10,String)
            End If
            If (Πίνακας6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Πίνακας6,String)
            End If
            If (Πίνακας7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Πίνακας7,String)
            End If
            If (Πίνακας8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Πίνακας8,String)
            End If
            If (Πίνακας9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Πίνακας9,String)
            End If
            If (Πίνακας10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Πίνακας10,String)
            End If
            If (Ημερομηνία6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Ημερομηνία6.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Ημερομηνία7.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Ημερομηνία8.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Ημερομηνία9.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Ημερομηνία10.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (ΚεντρικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(ΚεντρικόGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΑνοίγματος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(ΗμερομηνίαΑνοίγματος.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (ΓΓΠΣΑριθμόςΦοροκάρτας Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(ΓΓΠΣΑριθμόςΦοροκάρτας,String)
            End If
            If (ΚλειδίΕπικοινωνίαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(ΚλειδίΕπικοινωνίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Χώρα Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Χώρα,String)
            End If
            If (ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλΟμάδαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(ΣυναλλΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλΚατηγορίαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(ΣυναλλΚατηγορίαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλΥποκατηγορίαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(ΣυναλλΥποκατηγορίαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Αριθμός11.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Αριθμός12.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Αριθμός13.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Αριθμός14.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Αριθμός15.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Αριθμός16.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Αριθμός17.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Αριθμός18.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Αριθμός19.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (ΕχειΚάρταΜέλους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(ΕχειΚάρταΜέλους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (ΚωδικόςSearchAny Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(ΚωδικόςSearchAny,String)
            End If
            If (ΕπωνυμίαSearchAny Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(ΕπωνυμίαSearchAny,String)
            End If
            If (ΜόνοΓιαΔιακίνησηΕιδών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(ΜόνοΓιαΔιακίνησηΕιδών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (ΜόνοΤαΕίδηΤουΤιμοκαταλόγου.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(ΜόνοΤαΕίδηΤουΤιμοκαταλόγου.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Υπεύθυνος Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Υπεύθυνος,String)
            End If
            If (ΕίδηΦασόνΕπικGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(ΕίδηΦασόνΕπικGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (ΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(ΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Ίδιώτης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Ίδιώτης.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (ΌριοΠόντων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(ΌριοΠόντων.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_id,System.Guid)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
