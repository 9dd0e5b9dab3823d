Namespace Evteno2DataSetTableAdapters
    
    Partial Public Class ΕίδηTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal id As Global.System.Guid, ByVal Κωδικός As String, ByVal Περιγραφή As String, ByVal ΕναλλακτικόςΚωδικός As String, ByVal ΚατηγορίαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΤιμήΠώλησηςΧ As Global.System.Nullable(Of Decimal), ByVal ΤιμήΠώλησηςΛ As Global.System.Nullable(Of Decimal), ByVal Ανενεργό As Global.System.Nullable(Of Boolean), ByVal ΜονάδαΜέτρησηςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΚλάσηΦΠΑGUID As Global.System.Nullable(Of Global.System.Guid), ByVal Σχόλιο As String, ByVal ΤιμήΑγοράςΧρήστη As Global.System.Nullable(Of Decimal), ByVal Μαρκάπ As Global.System.Nullable(Of Decimal), ByVal ΕιδώνΧρωματολόγιοGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΕιδώνΜεγεθολόγιοGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΕχειΧρώμαΜέγεθος As Global.System.Nullable(Of Boolean), ByVal ΟμάδαΔέντρουGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΕιδώνΛογιστικήΟμάδαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΕίδηΤμήμαΤαμειακήςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΈχειΠαρτίδες As Global.System.Nullable(Of Boolean), ByVal ΕλάχιστηΠοσότητα As Global.System.Nullable(Of Decimal), ByVal ΕπιθυμητήΠοσότητα As Global.System.Nullable(Of Decimal), ByVal Υπόλοιπο As Global.System.Nullable(Of Decimal), ByVal Φωτογραφία As String, ByVal Συντηθέμενο As Global.System.Nullable(Of Boolean), ByVal Θέση As String, ByVal ΑλληΠεριγραφή As String, ByVal ΈχειΚρατήσεις As Global.System.Nullable(Of Boolean), ByVal ΠοσοστόΚρατήσεων As Global.System.Nullable(Of Decimal), ByVal ΗμερομηνίαΜεταβολής As Global.System.Nullable(Of Date), ByVal ΕιδώνΟμάδα1 As Global.System.Nullable(Of Global.System.Guid), ByVal ΕιδώνΟμάδα2 As Global.System.Nullable(Of Global.System.Guid), ByVal ΕιδώνΟμάδα3 As Global.System.Nullable(Of Global.System.Guid), ByVal ΕιδώνΟμάδα4 As Global.System.Nullable(Of Global.System.Guid), ByVal ΕιδώνΟμάδα5 As Global.System.Nullable(Of Global.System.Guid), ByVal ΕιδώνΟμάδα6 As Global.System.Nullable(Of Global.System.Guid), ByVal LastUpdate As Global.System.Nullable(Of Date), ByVal ΤελευταίαΤιμήΚτήσης As Global.System.Nullable(Of Single), ByVal Εγγυοδοσία As Global.System.Nullable(Of Global.System.Guid), ByVal MarkUpShop As Global.System.Nullable(Of Decimal), ByVal ΔημοσίευσηShop As Global.System.Nullable(Of Boolean), ByVal ΤιμήΧShop As Global.System.Nullable(Of Decimal), ByVal Βάρος As Global.System.Nullable(Of Decimal), ByVal Μήκος As Global.System.Nullable(Of Decimal), ByVal Πλάτος As Global.System.Nullable(Of Decimal), ByVal Υψος As Global.System.Nullable(Of Decimal), ByVal ΜεγάληΠεριγραφή As String, ByVal Real1 As Global.System.Nullable(Of Decimal), ByVal Real2 As Global.System.Nullable(Of Decimal), ByVal Real3 As Global.System.Nullable(Of Decimal), ByVal Real4 As Global.System.Nullable(Of Decimal), ByVal bit1 As Global.System.Nullable(Of Boolean), ByVal bit2 As Global.System.Nullable(Of Boolean), ByVal bit3 As Global.System.Nullable(Of Boolean), ByVal bit4 As Global.System.Nullable(Of Boolean), ByVal ΗμερομηνίαΕνημέρωσης As Global.System.Nullable(Of Date), ByVal ΣυνδεδεμένοςΛογαριασμός As String, ByVal ΕίναιΕγγυοδοσία As Global.System.Nullable(Of Boolean), ByVal ΣυνδεδεμένοςΛογαριασμόςGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΠεριγραφήΞενη As String, ByVal Integer1 As Global.System.Nullable(Of Integer), ByVal Integer2 As Global.System.Nullable(Of Integer), ByVal Integer3 As Global.System.Nullable(Of Integer), ByVal Integer4 As Global.System.Nullable(Of Integer), ByVal Κείμενο1 As String, ByVal Κείμενο2 As String, ByVal Κείμενο3 As String, ByVal Κείμενο4 As String, ByVal ΚωδικόςSearchAny As String, ByVal ΠεριγραφήSearchAny As String, ByVal Κείμενο5 As String, ByVal Κείμενο6 As String, ByVal Κείμενο7 As String, ByVal Κείμενο8 As String, ByVal Κείμενο9 As String, ByVal Κείμενο10 As String, ByVal Κείμενο11 As String, ByVal Κείμενο12 As String, ByVal Κείμενο13 As String, ByVal Κείμενο14 As String, ByVal Κείμενο15 As String, ByVal Κείμενο16 As String, ByVal Κείμενο17 As String, ByVal Κείμενο18 As String, ByVal Κείμενο19 As String, ByVal Κείμενο20 As String, ByVal ΚωδικόςSearchAnyΕναλλΚωδ As String, ByVal ΤελΗμΑλλαγήςΤιμήςΠώλησης As Global.System.Nullable(Of Date), ByVal ΚαθαρόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal), ByVal ΜικτόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal), ByVal ΠοσότηταΑνάΚιβώτιο As Global.System.Nullable(Of Decimal), ByVal Κείμενο21 As String, ByVal Κείμενο22 As String, ByVal Κείμενο23 As String, ByVal Κείμενο24 As String, ByVal Κείμενο25 As String, ByVal Κείμενο26 As String, ByVal Κείμενο27 As String, ByVal Κείμενο28 As String, ByVal Κείμενο29 As String, ByVal Κείμενο30 As String, ByVal Κείμενο31 As String, ByVal Κείμενο32 As String, ByVal Κείμενο33 As String, ByVal Κείμενο34 As String, ByVal Κείμενο35 As String, ByVal Κείμενο36 As String, ByVal Κείμενο37 As String, ByVal Κείμενο38 As String, ByVal Κείμενο39 As String, ByVal Κείμενο40 As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,Global.System.Guid)
            If (Κωδικός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Κωδικός,String)
            End If
            If (Περιγραφή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Περιγραφή,String)
            End If
            If (ΕναλλακτικόςΚωδικός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ΕναλλακτικόςΚωδικός,String)
            End If
            If (ΚατηγορίαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ΚατηγορίαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΤιμήΠώλησηςΧ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ΤιμήΠώλησηςΧ.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΤιμήΠώλησηςΛ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΤιμήΠώλησηςΛ.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Ανενεργό.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Ανενεργό.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΜονάδαΜέτρησηςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΜονάδαΜέτρησηςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΚλάσηΦΠΑGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΚλάσηΦΠΑGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Σχόλιο Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Σχόλιο,String)
            End If
            If (ΤιμήΑγοράςΧρήστη.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΤιμήΑγοράςΧρήστη.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Μαρκάπ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Μαρκάπ.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΧρωματολόγιοGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΕιδώνΧρωματολόγιοGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΜεγεθολόγιοGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ΕιδώνΜεγεθολόγιοGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ΕχειΧρώμαΜέγεθος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ΕχειΧρώμαΜέγεθος.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΟμάδαΔέντρουGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ΟμάδαΔέντρουGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΛογιστικήΟμάδαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ΕιδώνΛογιστικήΟμάδαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ΕίδηΤμήμαΤαμειακήςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ΕίδηΤμήμαΤαμειακήςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΈχειΠαρτίδες.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ΈχειΠαρτίδες.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ΕλάχιστηΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ΕλάχιστηΠοσότητα.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΕπιθυμητήΠοσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ΕπιθυμητήΠοσότητα.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Υπόλοιπο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Υπόλοιπο.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Φωτογραφία Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Φωτογραφία,String)
            End If
            If (Συντηθέμενο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Συντηθέμενο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Θέση Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Θέση,String)
            End If
            If (ΑλληΠεριγραφή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ΑλληΠεριγραφή,String)
            End If
            If (ΈχειΚρατήσεις.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ΈχειΚρατήσεις.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΠοσοστόΚρατήσεων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ΠοσοστόΚρατήσεων.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΜεταβολής.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ΗμερομηνίαΜεταβολής.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΟμάδα1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ΕιδώνΟμάδα1.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΟμάδα2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ΕιδώνΟμάδα2.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΟμάδα3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ΕιδώνΟμάδα3.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΟμάδα4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ΕιδώνΟμάδα4.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΟμάδα5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ΕιδώνΟμάδα5.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΕιδώνΟμάδα6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ΕιδώνΟμάδα6.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ΤελευταίαΤιμήΚτήσης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ΤελευταίαΤιμήΚτήσης.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Εγγυοδοσία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Εγγυοδοσία.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (MarkUpShop.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(MarkUpShop.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ΔημοσίευσηShop.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ΔημοσίευσηShop.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (ΤιμήΧShop.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ΤιμήΧShop.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Βάρος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Βάρος.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Μήκος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Μήκος.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Πλάτος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Πλάτος.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Υψος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Υψος.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ΜεγάληΠεριγραφή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ΜεγάληΠεριγραφή,String)
            End If
            If (Real1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Real1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Real2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Real2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Real3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Real3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Real4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Real4.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (bit1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(bit1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (bit2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(bit2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (bit3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(bit3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (bit4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(bit4.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ΗμερομηνίαΕνημέρωσης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(ΗμερομηνίαΕνημέρωσης.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ΣυνδεδεμένοςΛογαριασμός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ΣυνδεδεμένοςΛογαριασμός,String)
            End If
            If (ΕίναιΕγγυοδοσία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(ΕίναιΕγγυοδοσία.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ΣυνδεδεμένοςΛογαριασμόςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ΣυνδεδεμένοςΛογαριασμόςGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ΠεριγραφήΞενη Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(ΠεριγραφήΞενη,String)
            End If
            If (Integer1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Integer1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Integer2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Integer2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Integer3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Integer3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Integer4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(Integer4.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Κείμενο1,String)
            End If
            If (Κείμενο2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Κείμενο2,String)
            End If
            If (Κείμενο3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Κείμενο3,String)
            End If
            If (Κείμενο4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Κείμενο4,String)
            End If
            If (ΚωδικόςSearchAny Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(ΚωδικόςSearchAny,String)
            End If
            If (ΠεριγραφήSearchAny Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(ΠεριγραφήSearchAny,String)
            End If
            If (Κείμενο5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Κείμενο5,String)
            End If
            If (Κείμενο6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Κείμενο6,String)
            End If
            If (Κείμενο7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Κείμενο7,String)
            End If
            If (Κείμενο8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(Κείμενο8,String)
            End If
            If (Κείμενο9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(Κείμενο9,String)
            End If
            If (Κείμενο10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(Κείμενο10,String)
            End If
            If (Κείμενο11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(Κείμενο11,String)
            End If
            If (Κείμενο12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(Κείμενο12,String)
            End If
            If (Κείμενο13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(Κείμενο13,String)
            End If
            If (Κείμενο14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(Κείμενο14,String)
            End If
            If (Κείμενο15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(Κείμενο15,String)
            End If
            If (Κείμενο16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(Κείμενο16,String)
            End If
            If (Κείμενο17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(Κείμενο17,String)
            End If
            If (Κείμενο18 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(Κείμενο18,String)
            End If
            If (Κείμενο19 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(Κείμενο19,String)
            End If
            If (Κείμενο20 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(Κείμενο20,String)
            End If
            If (ΚωδικόςSearchAnyΕναλλΚωδ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(ΚωδικόςSearchAnyΕναλλΚωδ,String)
            End If
            If (ΤελΗμΑλλαγήςΤιμήςΠώλησης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(ΤελΗμΑλλαγήςΤιμήςΠώλησης.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (ΚαθαρόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(ΚαθαρόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (ΜικτόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(ΜικτόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (ΠοσότηταΑνάΚιβώτιο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(ΠοσότηταΑνάΚιβώτιο.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο21 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(Κείμενο21,String)
            End If
            If (Κείμενο22 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(Κείμενο22,String)
            End If
            If (Κείμενο23 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(Κείμενο23,String)
            End If
            If (Κείμενο24 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(Κείμενο24,String)
            End If
            If (Κείμενο25 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(Κείμενο25,String)
            End If
            If (Κείμενο26 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(Κείμενο26,String)
            End If
            If (Κείμενο27 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(Κείμενο27,String)
            End If
            If (Κείμενο28 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(Κείμενο28,String)
            End If
            If (Κείμενο29 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(Κείμενο29,String)
            End If
            If (Κείμενο30 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(Κείμενο30,String)
            End If
            If (Κείμενο31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(Κείμενο31,String)
            End If
            If (Κείμενο32 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(Κείμενο32,String)
            End If
            If (Κείμενο33 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(Κείμενο33,String)
            End If
            If (Κείμενο34 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(Κείμενο34,String)
            End If
            If (Κείμενο35 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(Κείμενο35,String)
            End If
            If (Κείμενο36 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(Κείμενο36,String)
            End If
            If (Κείμενο37 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(Κείμενο37,String)
            End If
            If (Κείμενο38 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(Κείμενο38,String)
            End If
            If (Κείμενο39 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(Κείμενο39,String)
            End If
            If (Κείμενο40 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(Κείμενο40,String)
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
