Option Strict Off
Option Explicit On

Namespace evteno2DataSetTableAdapters
    
    Partial Public Class ΣυναλλασσόμενοιTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal id As System.Guid, ByVal Πόλη As String, ByVal ΚατηγορίαΦΠΑGUID As Global.System.Nullable(Of System.Guid), ByVal ΑΦΜ As String, ByVal ΤΚ As String, ByVal Κωδικός As String, ByVal Ανενεργός As Global.System.Nullable(Of Boolean), ByVal ΔΟΥGUID As Global.System.Nullable(Of System.Guid), ByVal Επωνυμία As String, ByVal ΚατηγορίαGUID As Global.System.Nullable(Of System.Guid), ByVal WebSite As String, ByVal Τηλέφωνα As String, ByVal Τηλέφωνο As String, ByVal ΕναλΚωδικός As String, ByVal Fax As String, ByVal Διεύθυνση As String, ByVal Σχόλια As String, ByVal ΤρόποςΠληρωμήςGUID As Global.System.Nullable(Of System.Guid), ByVal Επάγγελμα As String, ByVal ΔΟΥ As String, ByVal Υπόλοιπο As Global.System.Nullable(Of Single), ByVal ΠωλητήςID As Global.System.Nullable(Of System.Guid), ByVal Ποσοστό As Global.System.Nullable(Of Decimal), ByVal ΛογαριασμόςΓενΛογΩςΠελάτης As String, ByVal ΛογαριασμόςΓενΛογΩςΠρομηθευτής As String, ByVal ΗμερομηνίαΜεταβολής As Global.System.Nullable(Of Date), ByVal ΤιμοκατάλογοςΠωλGUID As Global.System.Nullable(Of System.Guid), ByVal ΤιμοκατάλογοςΑγοGUID As Global.System.Nullable(Of System.Guid), ByVal ΕξαιρείταιΚΕΠΥΟ As Global.System.Nullable(Of Boolean), ByVal ΚινητόΤηλ As String, ByVal Ομάδα1 As Global.System.Nullable(Of System.Guid), ByVal Νομός As String, ByVal email As String, ByVal ΕιδικόςΤιμοκατάλογος As Global.System.Nullable(Of System.Guid), ByVal ΟριοΠίστωσης As Global.System.Nullable(Of Decimal), ByVal ΕλεγχοςΠλαφόν As Global.System.Nullable(Of Integer), ByVal ΣτοιχείαΤραπεζών As String, ByVal Αριθμός1 As Global.System.Nullable(Of Decimal), ByVal Αριθμός2 As Global.System.Nullable(Of Decimal), ByVal Αριθμός3 As Global.System.Nullable(Of Decimal), ByVal Αριθμός4 As Global.System.Nullable(Of Decimal), ByVal Αριθμός5 As Global.System.Nullable(Of Decimal), ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal Κείμενο5 As String, ByVal Πίνακας1 As String, ByVal Πίνακας2 As String, ByVal Πίνακας3 As String, ByVal Πίνακας4 As String, ByVal Πίνακας5 As String, ByVal Ημερομηνία1 As Global.System.Nullable(Of Date), ByVal Ημερομηνία2 As Global.System.Nullable(Of Date), ByVal Ημερομηνία3 As Global.System.Nullable(Of Date), ByVal Ημερομηνία4 As Global.System.Nullable(Of Date), ByVal Ημερομηνία5 As Global.System.Nullable(Of Date), ByVal Αριθμός6 As Global.System.Nullable(Of Decimal), ByVal Αριθμός7 As Global.System.Nullable(Of Decimal), ByVal Αριθμός8 As Global.System.Nullable(Of Decimal), ByVal Αριθμός9 As Global.System.Nullable(Of Decimal), ByVal Αριθμός10 As Global.System.Nullable(Of Decimal), ByVal Κείμενο6 As String, ByVal Κείμενο7 As String, ByVal Κείμενο8 As String, ByVal Κείμενο9 As String, ByVal Κείμενο10 As String, ByVal Πίνακας6 As String, ByVal Πίνακας7 As String, ByVal Πίνακας8 As String, ByVal Πίνακας9 As String, ByVal Πίνακας10 As String, ByVal Ημερομηνία6 As Global.System.Nullable(Of Date), ByVal Ημερομηνία7 As Global.System.Nullable(Of Date), ByVal Ημερομηνία8 As Global.System.Nullable(Of Date), ByVal Ημερομηνία9 As Global.System.Nullable(Of Date), ByVal Ημερομηνία10 As Global.System.Nullable(Of Date), ByVal ΚεντρικόGUID As Global.System.Nullable(Of System.Guid), ByVal ΗμερομηνίαΑνοίγματος As Global.System.Nullable(Of Date), ByVal ΓΓΠΣΑριθμόςΦοροκάρτας As String, ByVal ΚλειδίΕπικοινωνίαςGUID As Global.System.Nullable(Of System.Guid), ByVal Χώρα As String, ByVal ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις As Global.System.Nullable(Of Integer), ByVal ΣυναλλΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal ΣυναλλΚατηγορίαGUID As Global.System.Nullable(Of System.Guid), ByVal ΣυναλλΥποκατηγορίαGUID As Global.System.Nullable(Of System.Guid), ByVal LastUpdate As Global.System.Nullable(Of Date), ByVal Αριθμός11 As Global.System.Nullable(Of Decimal), ByVal Αριθμός12 As Global.System.Nullable(Of Decimal), ByVal Αριθμός13 As Global.System.Nullable(Of Decimal), ByVal Αριθμός14 As Global.System.Nullable(Of Decimal), ByVal Αριθμός15 As Global.System.Nullable(Of Decimal), ByVal Αριθμός16 As Global.System.Nullable(Of Decimal), ByVal Αριθμός17 As Global.System.Nullable(Of Decimal), ByVal Αριθμός18 As Global.System.Nullable(Of Decimal), ByVal Αριθμός19 As Global.System.Nullable(Of Decimal), ByVal ΕχειΚάρταΜέλους As Global.System.Nullable(Of Boolean), ByVal ΚωδικόςSearchAny As String, ByVal ΕπωνυμίαSearchAny As String, ByVal ΜόνοΓιαΔιακίνησηΕιδών As Global.System.Nullable(Of Boolean), ByVal ΜόνοΤαΕίδηΤουΤιμοκαταλόγου As Global.System.Nullable(Of Boolean), ByVal Υπεύθυνος As String, ByVal ΕίδηΦασόνΕπικGUID As Global.System.Nullable(Of System.Guid), ByVal ΛογιστικήΟμάδαGUID As Global.System.Nullable(Of System.Guid), ByVal Ίδιώτης As Global.System.Nullable(Of Boolean), ByVal ΌριοΠόντων As Global.System.Nullable(Of Decimal)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Πόλη Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Πόλη,String)
            End If
            If (ΚατηγορίαΦΠΑGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΚατηγορίαΦΠΑGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (ΑΦΜ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ΑΦΜ,String)
            End If
            If (ΤΚ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ΤΚ,String)
            End If
            If (Κωδικός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Κωδικός,String)
            End If
            If (Ανενεργός.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Ανενεργός.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ΔΟΥGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ΔΟΥGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Επωνυμία Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Επωνυμία,String)
            End If
            If (ΚατηγορίαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΚατηγορίαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (WebSite Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(WebSite,String)
            End If
            If (Τηλέφωνα Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Τηλέφωνα,String)
            End If
            If (Τηλέφωνο Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Τηλέφωνο,String)
            End If
            If (ΕναλΚωδικός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΕναλΚωδικός,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Fax,String)
            End If
            If (Διεύθυνση Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Διεύθυνση,String)
            End If
            If (Σχόλια Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Σχόλια,String)
            End If
            If (ΤρόποςΠληρωμήςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ΤρόποςΠληρωμήςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Επάγγελμα Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Επάγγελμα,String)
            End If
            If (ΔΟΥ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ΔΟΥ,String)
            End If
            If (Υπόλοιπο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Υπόλοιπο.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΠωλητήςID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ΠωλητήςID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Ποσοστό.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Ποσοστό.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ΛογαριασμόςΓενΛογΩςΠελάτης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ΛογαριασμόςΓενΛογΩςΠελάτης,String)
            End If
            If (ΛογαριασμόςΓενΛογΩςΠρομηθευτής Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ΛογαριασμόςΓενΛογΩςΠρομηθευτής,String)
            End If
            If (ΗμερομηνίαΜεταβολής.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ΗμερομηνίαΜεταβολής.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΤιμοκατάλογοςΠωλGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ΤιμοκατάλογοςΠωλGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΤιμοκατάλογοςΑγοGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ΤιμοκατάλογοςΑγοGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΕξαιρείταιΚΕΠΥΟ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ΕξαιρείταιΚΕΠΥΟ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΚινητόΤηλ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ΚινητόΤηλ,String)
            End If
            If (Ομάδα1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Ομάδα1.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Νομός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Νομός,String)
            End If
            If (email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(email,String)
            End If
            If (ΕιδικόςΤιμοκατάλογος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ΕιδικόςΤιμοκατάλογος.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ΟριοΠίστωσης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ΟριοΠίστωσης.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΠλαφόν.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ΕλεγχοςΠλαφόν.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ΣτοιχείαΤραπεζών Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ΣτοιχείαΤραπεζών,String)
            End If
            If (Αριθμός1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Αριθμός1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Αριθμός2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Αριθμός3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Αριθμός4.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Αριθμός5.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Κείμενο1,String)
            End If
            If (Κείμενο2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Κείμενο2,String)
            End If
            If (Κείμενο3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Κείμενο3,String)
            End If
            If (Κείμενο4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Κείμενο4,String)
            End If
            If (Κείμενο5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Κείμενο5,String)
            End If
            If (Πίνακας1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Πίνακας1,String)
            End If
            If (Πίνακας2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Πίνακας2,String)
            End If
            If (Πίνακας3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Πίνακας3,String)
            End If
            If (Πίνακας4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Πίνακας4,String)
            End If
            If (Πίνακας5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Πίνακας5,String)
            End If
            If (Ημερομηνία1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Ημερομηνία1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Ημερομηνία2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Ημερομηνία3.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Ημερομηνία4.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Ημερομηνία5.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Αριθμός6.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Αριθμός7.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Αριθμός8.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Αριθμός9.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Αριθμός10.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Κείμενο6,String)
            End If
            If (Κείμενο7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(Κείμενο7,String)
            End If
            If (Κείμενο8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Κείμενο8,String)
            End If
            If (Κείμενο9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Κείμενο9,String)
            End If
            If (Κείμενο10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Κείμενο10,String)
            End If
            If (Πίνακας6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Πίνακας6,String)
            End If
            If (Πίνακας7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Πίνακας7,String)
            End If
            If (Πίνακας8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Πίνακας8,String)
            End If
            If (Πίνακας9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Πίνακας9,String)
            End If
            If (Πίνακας10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Πίνακας10,String)
            End If
            If (Ημερομηνία6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Ημερομηνία6.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(Ημερομηνία7.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(Ημερομηνία8.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(Ημερομηνία9.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(Ημερομηνία10.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (ΚεντρικόGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(ΚεντρικόGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΑνοίγματος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(ΗμερομηνίαΑνοίγματος.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (ΓΓΠΣΑριθμόςΦοροκάρτας Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(ΓΓΠΣΑριθμόςΦοροκάρτας,String)
            End If
            If (ΚλειδίΕπικοινωνίαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(ΚλειδίΕπικοινωνίαςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Χώρα Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(Χώρα,String)
            End If
            If (ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλΟμάδαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(ΣυναλλΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλΚατηγορίαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(ΣυναλλΚατηγορίαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (ΣυναλλΥποκατηγορίαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(ΣυναλλΥποκατηγορίαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(Αριθμός11.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(Αριθμός12.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(Αριθμός13.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(Αριθμός14.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(Αριθμός15.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(Αριθμός16.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(Αριθμός17.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(Αριθμός18.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(Αριθμός19.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (ΕχειΚάρταΜέλους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(ΕχειΚάρταΜέλους.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (ΚωδικόςSearchAny Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(ΚωδικόςSearchAny,String)
            End If
            If (ΕπωνυμίαSearchAny Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(ΕπωνυμίαSearchAny,String)
            End If
            If (ΜόνοΓιαΔιακίνησηΕιδών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(ΜόνοΓιαΔιακίνησηΕιδών.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (ΜόνοΤαΕίδηΤουΤιμοκαταλόγου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(ΜόνοΤαΕίδηΤουΤιμοκαταλόγου.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Υπεύθυνος Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(Υπεύθυνος,String)
            End If
            If (ΕίδηΦασόνΕπικGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(ΕίδηΦασόνΕπικGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (ΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(ΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Ίδιώτης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(Ίδιώτης.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (ΌριοΠόντων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(ΌριοΠόντων.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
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
