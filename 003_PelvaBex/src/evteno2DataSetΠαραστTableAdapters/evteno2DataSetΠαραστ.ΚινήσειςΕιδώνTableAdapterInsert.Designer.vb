Namespace evteno2DataSetΠαραστTableAdapters
    
    Partial Public Class ΚινήσειςΕιδώνTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal id As Guid,  _
                    ByVal ΠαραστατικόGUID As Global.System.Nullable(Of Guid),  _
                    ByVal ΕίδουςGUID As Global.System.Nullable(Of Guid),  _
                    ByVal Ποσότητα As Global.System.Nullable(Of Decimal),  _
                    ByVal Τιμή As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΕκπτωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal ΚατηγορίαΦΠΑΕιδώνGUID As Global.System.Nullable(Of Guid),  _
                    ByVal Αξία As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΦΠΑ As Global.System.Nullable(Of Decimal),  _
                    ByVal ΤελικήΑξία As Global.System.Nullable(Of Decimal),  _
                    ByVal Σχόλιο As String,  _
                    ByVal ΠοσοστόΕκπτωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal Σειρά As Global.System.Nullable(Of Integer),  _
                    ByVal ΧρώμαGUID As Global.System.Nullable(Of Guid),  _
                    ByVal ΜέγεθοςGUID As Global.System.Nullable(Of Guid),  _
                    ByVal ΠαρτίδαςGUID As Global.System.Nullable(Of Guid),  _
                    ByVal ΑυτόματοΣχόλιοΓραμμής As String,  _
                    ByVal ΑΠΧ_GUID As Global.System.Nullable(Of Guid),  _
                    ByVal ΜονάδαΜέτρησηςGUID As Global.System.Nullable(Of Guid),  _
                    ByVal ΠοσότηταΜονάδαΜέτρησης As Global.System.Nullable(Of Decimal),  _
                    ByVal ΠοσοστόΕκπτ1 As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΕκπτ1 As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕιδικόΚείμενο1 As String,  _
                    ByVal ΕιδικόΚείμενο2 As String,  _
                    ByVal ΠοσοστόΚρατήσεων As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΚρατήσεων As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕιδικήΑξία1 As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕιδικήΑξία2 As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕιδικήΑξία3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Int1 As Global.System.Nullable(Of Integer),  _
                    ByVal ΣΝΕίδους As Global.System.Nullable(Of Guid),  _
                    ByVal ΤιμήΜονΜέτρησης As Global.System.Nullable(Of Decimal),  _
                    ByVal LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal Num1ForRecalc As Global.System.Nullable(Of Decimal),  _
                    ByVal ΣυντΧρεώσηςΠοσότητας As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυντΠίστωσηςΠοσότητας As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυντΧρεώσηςΑξίας As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυντΠίστωσηςΑξίας As Global.System.Nullable(Of Integer),  _
                    ByVal Ακυρωμένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Κείμενο1 As String,  _
                    ByVal Κείμενο2 As String,  _
                    ByVal Κείμενο3 As String,  _
                    ByVal Κείμενο4 As String,  _
                    ByVal Ημερομηνία1 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία2 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία3 As Global.System.Nullable(Of Date),  _
                    ByVal Ημερομηνία4 As Global.System.Nullable(Of Date),  _
                    ByVal Αριθμός1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Αριθμός4 As Global.System.Nullable(Of Decimal),  _
                    ByVal ΚωδικόςΕίδους As String,  _
                    ByVal CE As Global.System.Nullable(Of Boolean),  _
                    ByVal Ελεγχος As Global.System.Nullable(Of Boolean),  _
                    ByVal ΕργουGUID As Global.System.Nullable(Of Guid),  _
                    ByVal ΣυνΚαθαρόΒάρος As Global.System.Nullable(Of Decimal),  _
                    ByVal ΣυνΜικτόΒάρος As Global.System.Nullable(Of Decimal),  _
                    ByVal Κόλα As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕίδηΚλάσηΦΠΑ As Global.System.Nullable(Of Guid),  _
                    ByVal Δώρο As Global.System.Nullable(Of Boolean),  _
                    ByVal ΠεριγραφήΕίδους As String,  _
                    ByVal ΠεριγραφήΜονΜέτρησης As String,  _
                    ByVal ΑναλογίαΜονΜέτρησης As Global.System.Nullable(Of Decimal),  _
                    ByVal ΣυνδεδεμένοςΛογαριασμός As String,  _
                    ByVal ΣυνΚαθαρόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal),  _
                    ByVal ΣυνΜικτόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal),  _
                    ByVal Σχόλια As String,  _
                    ByVal ΣυντΠοσότΠαραγγΠωλ As Global.System.Nullable(Of Decimal),  _
                    ByVal ΣυντΠοσότΠαραγγΑγο As Global.System.Nullable(Of Decimal),  _
                    ByVal Οξύτητα As Global.System.Nullable(Of Decimal)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,Guid)
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ΠαραστατικόGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΕίδουςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ΕίδουςGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Ποσότητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Ποσότητα.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Τιμή.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Τιμή.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΕκπτωσης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ΑξίαΕκπτωσης.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΚατηγορίαΦΠΑΕιδώνGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ΚατηγορίαΦΠΑΕιδώνGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Αξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Αξία.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΦΠΑ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ΑξίαΦΠΑ.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΤελικήΑξία.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΤελικήΑξία.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Σχόλιο Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Σχόλιο,String)
            End If
            If (ΠοσοστόΕκπτωσης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ΠοσοστόΕκπτωσης.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Σειρά.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Σειρά.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΧρώμαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΧρώμαGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΜέγεθοςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ΜέγεθοςGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ΠαρτίδαςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ΠαρτίδαςGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΑυτόματοΣχόλιοΓραμμής Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ΑυτόματοΣχόλιοΓραμμής,String)
            End If
            If (ΑΠΧ_GUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ΑΠΧ_GUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ΜονάδαΜέτρησηςGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ΜονάδαΜέτρησηςGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΠοσότηταΜονάδαΜέτρησης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ΠοσότηταΜονάδαΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ΠοσοστόΕκπτ1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ΠοσοστόΕκπτ1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΕκπτ1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ΑξίαΕκπτ1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικόΚείμενο1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ΕιδικόΚείμενο1,String)
            End If
            If (ΕιδικόΚείμενο2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ΕιδικόΚείμενο2,String)
            End If
            If (ΠοσοστόΚρατήσεων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ΠοσοστόΚρατήσεων.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΚρατήσεων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ΑξίαΚρατήσεων.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικήΑξία1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ΕιδικήΑξία1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικήΑξία2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ΕιδικήΑξία2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικήΑξία3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ΕιδικήΑξία3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Int1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Int1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ΣΝΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ΣΝΕίδους.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΤιμήΜονΜέτρησης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ΤιμήΜονΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Num1ForRecalc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Num1ForRecalc.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΧρεώσηςΠοσότητας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ΣυντΧρεώσηςΠοσότητας.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΠίστωσηςΠοσότητας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ΣυντΠίστωσηςΠοσότητας.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΧρεώσηςΑξίας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ΣυντΧρεώσηςΑξίας.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΠίστωσηςΑξίας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ΣυντΠίστωσηςΑξίας.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Ακυρωμένο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Κείμενο1,String)
            End If
            If (Κείμενο2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Κείμενο2,String)
            End If
            If (Κείμενο3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Κείμενο3,String)
            End If
            If (Κείμενο4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Κείμενο4,String)
            End If
            If (Ημερομηνία1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Ημερομηνία1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Ημερομηνία2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Ημερομηνία3.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Ημερομηνία4.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Αριθμός1.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Αριθμός2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Αριθμός3.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Αριθμός4.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ΚωδικόςΕίδους Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ΚωδικόςΕίδους,String)
            End If
            If (CE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(CE.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Ελεγχος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Ελεγχος.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ΕργουGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(ΕργουGUID.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ΣυνΚαθαρόΒάρος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(ΣυνΚαθαρόΒάρος.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ΣυνΜικτόΒάρος.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ΣυνΜικτόΒάρος.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Κόλα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Κόλα.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ΕίδηΚλάσηΦΠΑ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ΕίδηΚλάσηΦΠΑ.Value,Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Δώρο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Δώρο.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ΠεριγραφήΕίδους Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(ΠεριγραφήΕίδους,String)
            End If
            If (ΠεριγραφήΜονΜέτρησης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(ΠεριγραφήΜονΜέτρησης,String)
            End If
            If (ΑναλογίαΜονΜέτρησης.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(ΑναλογίαΜονΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ΣυνδεδεμένοςΛογαριασμός Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(ΣυνδεδεμένοςΛογαριασμός,String)
            End If
            If (ΣυνΚαθαρόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(ΣυνΚαθαρόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ΣυνΜικτόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(ΣυνΜικτόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Σχόλια Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Σχόλια,String)
            End If
            If (ΣυντΠοσότΠαραγγΠωλ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(ΣυντΠοσότΠαραγγΠωλ.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΠοσότΠαραγγΑγο.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(ΣυντΠοσότΠαραγγΑγο.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Οξύτητα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Οξύτητα.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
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
