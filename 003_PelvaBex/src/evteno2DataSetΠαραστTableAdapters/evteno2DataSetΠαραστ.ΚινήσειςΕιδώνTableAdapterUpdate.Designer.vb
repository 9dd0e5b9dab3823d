Option Strict Off
Option Explicit On

Namespace evteno2DataSetΠαραστTableAdapters
    
    Partial Public Class ΚινήσειςΕιδώνTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal id As System.Guid,  _
                    ByVal ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΕίδουςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Ποσότητα As Global.System.Nullable(Of Decimal),  _
                    ByVal Τιμή As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΕκπτωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal ΚατηγορίαΦΠΑΕιδώνGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Αξία As Global.System.Nullable(Of Decimal),  _
                    ByVal ΑξίαΦΠΑ As Global.System.Nullable(Of Decimal),  _
                    ByVal ΤελικήΑξία As Global.System.Nullable(Of Decimal),  _
                    ByVal Σχόλιο As String,  _
                    ByVal ΠοσοστόΕκπτωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal Σειρά As Global.System.Nullable(Of Integer),  _
                    ByVal ΧρώμαGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΜέγεθοςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΠαρτίδαςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΑυτόματοΣχόλιοΓραμμής As String,  _
                    ByVal ΑΠΧ_GUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΜονάδαΜέτρησηςGUID As Global.System.Nullable(Of System.Guid),  _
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
                    ByVal ΣΝΕίδους As Global.System.Nullable(Of System.Guid),  _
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
                    ByVal ΕργουGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΣυνΚαθαρόΒάρος As Global.System.Nullable(Of Decimal),  _
                    ByVal ΣυνΜικτόΒάρος As Global.System.Nullable(Of Decimal),  _
                    ByVal Κόλα As Global.System.Nullable(Of Decimal),  _
                    ByVal ΕίδηΚλάσηΦΠΑ As Global.System.Nullable(Of System.Guid),  _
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
                    ByVal Οξύτητα As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_id As System.Guid,  _
                    ByVal Original_ΠαραστατικόGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΕίδουςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_Ποσότητα As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Τιμή As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΑξίαΕκπτωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΚατηγορίαΦΠΑΕιδώνGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_Αξία As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΑξίαΦΠΑ As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΤελικήΑξία As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΠοσοστόΕκπτωσης As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Σειρά As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΧρώμαGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΜέγεθοςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΠαρτίδαςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΑυτόματοΣχόλιοΓραμμής As String,  _
                    ByVal Original_ΑΠΧ_GUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΜονάδαΜέτρησηςGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΠοσότηταΜονάδαΜέτρησης As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΠοσοστόΕκπτ1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΑξίαΕκπτ1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΠοσοστόΚρατήσεων As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΑξίαΚρατήσεων As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΕιδικήΑξία1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΕιδικήΑξία2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΕιδικήΑξία3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Int1 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣΝΕίδους As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΤιμήΜονΜέτρησης As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_LastUpdate As Global.System.Nullable(Of Date),  _
                    ByVal Original_Num1ForRecalc As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΣυντΧρεώσηςΠοσότητας As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυντΠίστωσηςΠοσότητας As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυντΧρεώσηςΑξίας As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυντΠίστωσηςΑξίας As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Ακυρωμένο As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Κείμενο1 As String,  _
                    ByVal Original_Κείμενο2 As String,  _
                    ByVal Original_Κείμενο3 As String,  _
                    ByVal Original_Κείμενο4 As String,  _
                    ByVal Original_Ημερομηνία1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_Ημερομηνία2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_Ημερομηνία3 As Global.System.Nullable(Of Date),  _
                    ByVal Original_Ημερομηνία4 As Global.System.Nullable(Of Date),  _
                    ByVal Original_Αριθμός1 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Αριθμός2 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Αριθμός3 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Αριθμός4 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_CE As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Ελεγχος As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΕργουGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΣυνΚαθαρόΒάρος As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΣυνΜικτόΒάρος As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Κόλα As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΕίδηΚλάσηΦΠΑ As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_Δώρο As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΠεριγραφήΕίδους As String,  _
                    ByVal Original_ΠεριγραφήΜονΜέτρησης As String,  _
                    ByVal Original_ΑναλογίαΜονΜέτρησης As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΣυνδεδεμένοςΛογαριασμός As String,  _
                    ByVal Original_ΣυνΚαθαρόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΣυνΜικτόΒάροςΚιβωτίου As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΣυντΠοσότΠαραγγΠωλ As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΣυντΠοσότΠαραγγΑγο As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_Οξύτητα As Global.System.Nullable(Of Decimal)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            If (ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (ΕίδουςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ΕίδουςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Ποσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Ποσότητα.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Τιμή.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Τιμή.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΕκπτωσης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ΑξίαΕκπτωσης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ΚατηγορίαΦΠΑΕιδώνGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ΚατηγορίαΦΠΑΕιδώνGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Αξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Αξία.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΦΠΑ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ΑξίαΦΠΑ.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ΤελικήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΤελικήΑξία.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Σχόλιο Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Σχόλιο,String)
            End If
            If (ΠοσοστόΕκπτωσης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(ΠοσοστόΕκπτωσης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Σειρά.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Σειρά.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΧρώμαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ΧρώμαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΜέγεθοςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ΜέγεθοςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ΠαρτίδαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(ΠαρτίδαςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΑυτόματοΣχόλιοΓραμμής Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(ΑυτόματοΣχόλιοΓραμμής,String)
            End If
            If (ΑΠΧ_GUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ΑΠΧ_GUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ΜονάδαΜέτρησηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ΜονάδαΜέτρησηςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΠοσότηταΜονάδαΜέτρησης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(ΠοσότηταΜονάδαΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ΠοσοστόΕκπτ1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ΠοσοστόΕκπτ1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΕκπτ1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(ΑξίαΕκπτ1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικόΚείμενο1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(ΕιδικόΚείμενο1,String)
            End If
            If (ΕιδικόΚείμενο2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(ΕιδικόΚείμενο2,String)
            End If
            If (ΠοσοστόΚρατήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(ΠοσοστόΚρατήσεων.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ΑξίαΚρατήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(ΑξίαΚρατήσεων.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικήΑξία1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(ΕιδικήΑξία1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικήΑξία2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(ΕιδικήΑξία2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΕιδικήΑξία3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(ΕιδικήΑξία3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Int1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Int1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ΣΝΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(ΣΝΕίδους.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΤιμήΜονΜέτρησης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(ΤιμήΜονΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (LastUpdate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(LastUpdate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Num1ForRecalc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Num1ForRecalc.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΧρεώσηςΠοσότητας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(ΣυντΧρεώσηςΠοσότητας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΠίστωσηςΠοσότητας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(ΣυντΠίστωσηςΠοσότητας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΧρεώσηςΑξίας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(ΣυντΧρεώσηςΑξίας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΠίστωσηςΑξίας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(ΣυντΠίστωσηςΑξίας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Ακυρωμένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Κείμενο1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Κείμενο1,String)
            End If
            If (Κείμενο2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Κείμενο2,String)
            End If
            If (Κείμενο3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Κείμενο3,String)
            End If
            If (Κείμενο4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Κείμενο4,String)
            End If
            If (Ημερομηνία1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Ημερομηνία1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Ημερομηνία2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Ημερομηνία3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Ημερομηνία4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Ημερομηνία4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Αριθμός1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Αριθμός2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Αριθμός3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Αριθμός4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Αριθμός4.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ΚωδικόςΕίδους Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(ΚωδικόςΕίδους,String)
            End If
            If (CE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(CE.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Ελεγχος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Ελεγχος.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ΕργουGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(ΕργουGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ΣυνΚαθαρόΒάρος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(ΣυνΚαθαρόΒάρος.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ΣυνΜικτόΒάρος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(ΣυνΜικτόΒάρος.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Κόλα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Κόλα.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ΕίδηΚλάσηΦΠΑ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(ΕίδηΚλάσηΦΠΑ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Δώρο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Δώρο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ΠεριγραφήΕίδους Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(ΠεριγραφήΕίδους,String)
            End If
            If (ΠεριγραφήΜονΜέτρησης Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(ΠεριγραφήΜονΜέτρησης,String)
            End If
            If (ΑναλογίαΜονΜέτρησης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(ΑναλογίαΜονΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ΣυνδεδεμένοςΛογαριασμός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(ΣυνδεδεμένοςΛογαριασμός,String)
            End If
            If (ΣυνΚαθαρόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(ΣυνΚαθαρόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ΣυνΜικτόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(ΣυνΜικτόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Σχόλια Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Σχόλια,String)
            End If
            If (ΣυντΠοσότΠαραγγΠωλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(ΣυντΠοσότΠαραγγΠωλ.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (ΣυντΠοσότΠαραγγΑγο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(ΣυντΠοσότΠαραγγΑγο.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Οξύτητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Οξύτητα.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_id,System.Guid)
            If (Original_ΠαραστατικόGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_ΠαραστατικόGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕίδουςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_ΕίδουςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_Ποσότητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_Ποσότητα.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_Τιμή.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_Τιμή.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑξίαΕκπτωσης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_ΑξίαΕκπτωσης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚατηγορίαΦΠΑΕιδώνGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_ΚατηγορίαΦΠΑΕιδώνGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_Αξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_Αξία.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑξίαΦΠΑ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_ΑξίαΦΠΑ.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤελικήΑξία.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_ΤελικήΑξία.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠοσοστόΕκπτωσης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_ΠοσοστόΕκπτωσης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_Σειρά.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_Σειρά.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρώμαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_ΧρώμαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜέγεθοςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_ΜέγεθοςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠαρτίδαςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_ΠαρτίδαςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑυτόματοΣχόλιοΓραμμής Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_ΑυτόματοΣχόλιοΓραμμής,String)
            End If
            If (Original_ΑΠΧ_GUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_ΑΠΧ_GUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜονάδαΜέτρησηςGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_ΜονάδαΜέτρησηςGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠοσότηταΜονάδαΜέτρησης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_ΠοσότηταΜονάδαΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠοσοστόΕκπτ1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_ΠοσοστόΕκπτ1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑξίαΕκπτ1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_ΑξίαΕκπτ1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠοσοστόΚρατήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_ΠοσοστόΚρατήσεων.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑξίαΚρατήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_ΑξίαΚρατήσεων.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕιδικήΑξία1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_ΕιδικήΑξία1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕιδικήΑξία2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_ΕιδικήΑξία2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕιδικήΑξία3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_ΕιδικήΑξία3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_Int1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_Int1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣΝΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_ΣΝΕίδους.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤιμήΜονΜέτρησης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_ΤιμήΜονΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_LastUpdate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_LastUpdate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_Num1ForRecalc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_Num1ForRecalc.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυντΧρεώσηςΠοσότητας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_ΣυντΧρεώσηςΠοσότητας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυντΠίστωσηςΠοσότητας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_ΣυντΠίστωσηςΠοσότητας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυντΧρεώσηςΑξίας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_ΣυντΧρεώσηςΑξίας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυντΠίστωσηςΑξίας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_ΣυντΠίστωσηςΑξίας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_Ακυρωμένο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_Ακυρωμένο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_Κείμενο1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_Κείμενο1,String)
            End If
            If (Original_Κείμενο2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_Κείμενο2,String)
            End If
            If (Original_Κείμενο3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_Κείμενο3,String)
            End If
            If (Original_Κείμενο4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_Κείμενο4,String)
            End If
            If (Original_Ημερομηνία1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_Ημερομηνία1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_Ημερομηνία2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_Ημερομηνία2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_Ημερομηνία3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_Ημερομηνία3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_Ημερομηνία4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_Ημερομηνία4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_Αριθμός1.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_Αριθμός2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_Αριθμός3.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_Αριθμός4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_Αριθμός4.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_CE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_CE.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_Ελεγχος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_Ελεγχος.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕργουGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_ΕργουGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυνΚαθαρόΒάρος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_ΣυνΚαθαρόΒάρος.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυνΜικτόΒάρος.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_ΣυνΜικτόΒάρος.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_Κόλα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_Κόλα.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕίδηΚλάσηΦΠΑ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_ΕίδηΚλάσηΦΠΑ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_Δώρο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_Δώρο.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠεριγραφήΕίδους Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_ΠεριγραφήΕίδους,String)
            End If
            If (Original_ΠεριγραφήΜονΜέτρησης Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_ΠεριγραφήΜονΜέτρησης,String)
            End If
            If (Original_ΑναλογίαΜονΜέτρησης.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_ΑναλογίαΜονΜέτρησης.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυνδεδεμένοςΛογαριασμός Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_ΣυνδεδεμένοςΛογαριασμός,String)
            End If
            If (Original_ΣυνΚαθαρόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_ΣυνΚαθαρόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυνΜικτόΒάροςΚιβωτίου.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_ΣυνΜικτόΒάροςΚιβωτίου.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυντΠοσότΠαραγγΠωλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_ΣυντΠοσότΠαραγγΠωλ.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Original_ΣυντΠοσότΠαραγγΑγο.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_ΣυντΠοσότΠαραγγΑγο.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Original_Οξύτητα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_Οξύτητα.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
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
