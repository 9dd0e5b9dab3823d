Option Strict Off
Option Explicit On

Namespace evteno2DataSetTableAdapters
    
    Partial Public Class AppParamsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal id As Global.System.Guid, ByVal Τίτλος1 As String, ByVal Τίτλος2 As String, ByVal Διεύθυνση1 As String, ByVal Διεύθυνση2 As String, ByVal ΤΚ As String, ByVal Πόλη As String, ByVal Περιοχή As String, ByVal Τηλέφωνο As String, ByVal ΔΟΥ As String, ByVal ΑΦΜ As String, ByVal DataBaseVersion As String, ByVal ΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Nullable(Of Global.System.Guid), ByVal ΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Nullable(Of Global.System.Guid), ByVal ΠαραστGUIDΑπογραφΑποθ As Global.System.Nullable(Of Global.System.Guid), ByVal GUIDΣυναλΕμείς As Global.System.Nullable(Of Global.System.Guid), ByVal ΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Nullable(Of Global.System.Guid), ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Global.System.Nullable(Of Integer), ByVal ΟμάδαΜενού As String, ByVal ΥποκατάστημαGUID As Global.System.Nullable(Of Global.System.Guid), ByVal ΠαραστGUIDΣύνθεση As Global.System.Nullable(Of Global.System.Guid), ByVal ΚωδικόςΔΟΥ As String, ByVal ΔεκαδικάΠοσοτήτων As Global.System.Nullable(Of Integer), ByVal ΔεκαδικάΤιμών As Global.System.Nullable(Of Integer), ByVal ΔεκαδικάΑξιών As Global.System.Nullable(Of Integer), ByVal ΔεκαδικάΠοσοστών As Global.System.Nullable(Of Integer), ByVal ΑυτόματηΔιόρθωσηΕλληνικών As Global.System.Nullable(Of Boolean), ByVal ΕνεργοποίησηΩςPrinterServerΠαραστατικών As Global.System.Nullable(Of Boolean), ByVal ΛογιστικοποίησηΕως As Global.System.Nullable(Of Date), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΕίδους As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΠαρτίδας As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΗμερομηνίαςΠαρτίδας As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΣΝ As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΣυναλ As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Global.System.Nullable(Of Integer), ByVal ΔιαχωριστικόΛογαριασμώνΛογιστικής As String, ByVal ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Global.System.Nullable(Of Boolean), ByVal ΑρθραΚαιΑπόΤαΑκυρωμένα As Global.System.Nullable(Of Boolean), ByVal ΟχιΕλληνικάΣτονΚωδικόΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΤιμοκαταλόγων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΚρατήσεων As Global.System.Nullable(Of Boolean), ByVal ΠεριγραφήΜονΜέτρησης As String, ByVal ΧρήσηΑυτοκινήτων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΣειριακών As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΠαρτίδων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηWiFiΜετρήσεων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΕιδώνDropDown As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Global.System.Nullable(Of Boolean), ByVal ΤιμήΠόντου As Global.System.Nullable(Of Decimal), ByVal DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As String, ByVal DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As String, ByVal ΠοσοστόΈκπτωσηςΣεΠόντους As Global.System.Nullable(Of Decimal), ByVal ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Τίτλος1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Τίτλος1,String)
            End If
            If (Τίτλος2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Τίτλος2,String)
            End If
            If (Διεύθυνση1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Διεύθυνση1,String)
            End If
            If (Διεύθυνση2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Διεύθυνση2,String)
            End If
            If (ΤΚ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ΤΚ,String)
            End If
            If (Πόλη Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Πόλη,String)
            End If
            If (Περιοχή Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Περιοχή,String)
            End If
            If (Τηλέφωνο Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Τηλέφωνο,String)
            End If
            If (ΔΟΥ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ΔΟΥ,String)
            End If
            If (ΑΦΜ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ΑΦΜ,String)
            End If
            If (DataBaseVersion Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(DataBaseVersion,String)
            End If
            If (ΠαραστGUIDΧρέωσηςΣυναλ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ΠαραστGUIDΧρέωσηςΣυναλ.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΠίστωσηςΣυναλ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ΠαραστGUIDΠίστωσηςΣυναλ.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΑπογραφΑποθ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ΠαραστGUIDΑπογραφΑποθ.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (GUIDΣυναλΕμείς.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(GUIDΣυναλΕμείς.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΔιορθωτικήΑποθ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ΠαραστGUIDΔιορθωτικήΑποθ.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΟμάδαΜενού Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ΟμάδαΜενού,String)
            End If
            If (ΥποκατάστημαGUID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ΥποκατάστημαGUID.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΣύνθεση.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ΠαραστGUIDΣύνθεση.Value,System.Guid)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ΚωδικόςΔΟΥ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ΚωδικόςΔΟΥ,String)
            End If
            If (ΔεκαδικάΠοσοτήτων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ΔεκαδικάΠοσοτήτων.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ΔεκαδικάΤιμών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ΔεκαδικάΤιμών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ΔεκαδικάΑξιών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ΔεκαδικάΑξιών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΔεκαδικάΠοσοστών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ΔεκαδικάΠοσοστών.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΑυτόματηΔιόρθωσηΕλληνικών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ΑυτόματηΔιόρθωσηΕλληνικών.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΕνεργοποίησηΩςPrinterServerΠαραστατικών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ΕνεργοποίησηΩςPrinterServerΠαραστατικών.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΛογιστικοποίησηΕως.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ΛογιστικοποίησηΕως.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ΕλεγχοςΥπολοίπουΕίδους.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΠαρτίδας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ΕλεγχοςΥπολοίπουΠαρτίδας.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΗμερομηνίαςΠαρτίδας.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ΕλεγχοςΗμερομηνίαςΠαρτίδας.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΣΝ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ΕλεγχοςΥπολοίπουΣΝ.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΣυναλ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ΕλεγχοςΥπολοίπουΣυναλ.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (ΔιαχωριστικόΛογαριασμώνΛογιστικής Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ΔιαχωριστικόΛογαριασμώνΛογιστικής,String)
            End If
            If (ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (ΑρθραΚαιΑπόΤαΑκυρωμένα.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(ΑρθραΚαιΑπόΤαΑκυρωμένα.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ΟχιΕλληνικάΣτονΚωδικόΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ΟχιΕλληνικάΣτονΚωδικόΕίδους.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΤιμοκαταλόγων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ΧρήσηΤιμοκαταλόγων.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΚρατήσεων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(ΧρήσηΚρατήσεων.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ΠεριγραφήΜονΜέτρησης Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(ΠεριγραφήΜονΜέτρησης,String)
            End If
            If (ΧρήσηΑυτοκινήτων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(ΧρήσηΑυτοκινήτων.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΣειριακών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(ΧρήσηΣειριακών.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΠαρτίδων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ΧρήσηΠαρτίδων.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηWiFiΜετρήσεων.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(ΧρήσηWiFiΜετρήσεων.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΕιδώνDropDown.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(ΧρήσηΕιδώνDropDown.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ΤιμήΠόντου.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(ΤιμήΠόντου.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx,String)
            End If
            If (DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας,String)
            End If
            If (DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς,String)
            End If
            If (DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx,String)
            End If
            If (ΠοσοστόΈκπτωσηςΣεΠόντους.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(ΠοσοστόΈκπτωσηςΣεΠόντους.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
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
