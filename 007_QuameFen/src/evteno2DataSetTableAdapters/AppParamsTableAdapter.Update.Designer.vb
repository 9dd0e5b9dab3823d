Namespace evteno2DataSetTableAdapters
    
    Partial Public Class AppParamsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal id As System.Guid, ByVal Τίτλος1 As String, ByVal Τίτλος2 As String, ByVal Διεύθυνση1 As String, ByVal Διεύθυνση2 As String, ByVal ΤΚ As String, ByVal Πόλη As String, ByVal Περιοχή As String, ByVal Τηλέφωνο As String, ByVal ΔΟΥ As String, ByVal ΑΦΜ As String, ByVal DataBaseVersion As String, ByVal ΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Nullable(Of System.Guid), ByVal ΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Nullable(Of System.Guid), ByVal ΠαραστGUIDΑπογραφΑποθ As Global.System.Nullable(Of System.Guid), ByVal GUIDΣυναλΕμείς As Global.System.Nullable(Of System.Guid), ByVal ΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Nullable(Of System.Guid), ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Global.System.Nullable(Of Integer), ByVal ΟμάδαΜενού As String, ByVal ΥποκατάστημαGUID As Global.System.Nullable(Of System.Guid), ByVal ΠαραστGUIDΣύνθεση As Global.System.Nullable(Of System.Guid), ByVal ΚωδικόςΔΟΥ As String, ByVal ΔεκαδικάΠοσοτήτων As Global.System.Nullable(Of Integer), ByVal ΔεκαδικάΤιμών As Global.System.Nullable(Of Integer), ByVal ΔεκαδικάΑξιών As Global.System.Nullable(Of Integer), ByVal ΔεκαδικάΠοσοστών As Global.System.Nullable(Of Integer), ByVal ΑυτόματηΔιόρθωσηΕλληνικών As Global.System.Nullable(Of Boolean), ByVal ΕνεργοποίησηΩςPrinterServerΠαραστατικών As Global.System.Nullable(Of Boolean), ByVal ΛογιστικοποίησηΕως As Global.System.Nullable(Of Date), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΕίδους As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΠαρτίδας As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΗμερομηνίαςΠαρτίδας As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΣΝ As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΣυναλ As Global.System.Nullable(Of Integer), ByVal ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Global.System.Nullable(Of Integer), ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Global.System.Nullable(Of Integer), ByVal ΔιαχωριστικόΛογαριασμώνΛογιστικής As String, ByVal ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Global.System.Nullable(Of Boolean), ByVal ΑρθραΚαιΑπόΤαΑκυρωμένα As Global.System.Nullable(Of Boolean), ByVal ΟχιΕλληνικάΣτονΚωδικόΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΤιμοκαταλόγων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΚρατήσεων As Global.System.Nullable(Of Boolean), ByVal ΠεριγραφήΜονΜέτρησης As String, ByVal ΧρήσηΑυτοκινήτων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΣειριακών As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΠαρτίδων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηWiFiΜετρήσεων As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΕιδώνDropDown As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Global.System.Nullable(Of Boolean), ByVal ΤιμήΠόντου As Global.System.Nullable(Of Decimal), ByVal DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As String, ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As String, ByVal DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As String, ByVal ΠοσοστόΈκπτωσηςΣεΠόντους As Global.System.Nullable(Of Decimal), ByVal ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Global.System.Nullable(Of Boolean), ByVal Original_id As System.Guid, ByVal Original_Τίτλος1 As String, ByVal Original_Τίτλος2 As String, ByVal Original_Διεύθυνση1 As String, ByVal Original_Διεύθυνση2 As String, ByVal Original_ΤΚ As String, ByVal Original_Πόλη As String, ByVal Original_Περιοχή As String, ByVal Original_Τηλέφωνο As String, ByVal Original_ΔΟΥ As String, ByVal Original_ΑΦΜ As String, ByVal Original_DataBaseVersion As String, ByVal Original_ΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Nullable(Of System.Guid), ByVal Original_ΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Nullable(Of System.Guid), ByVal Original_ΠαραστGUIDΑπογραφΑποθ As Global.System.Nullable(Of System.Guid), ByVal Original_GUIDΣυναλΕμείς As Global.System.Nullable(Of System.Guid), ByVal Original_ΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Nullable(Of System.Guid), ByVal Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Global.System.Nullable(Of Integer), ByVal Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Global.System.Nullable(Of Integer), ByVal Original_ΟμάδαΜενού As String, ByVal Original_ΥποκατάστημαGUID As Global.System.Nullable(Of System.Guid), ByVal Original_ΠαραστGUIDΣύνθεση As Global.System.Nullable(Of System.Guid), ByVal Original_ΚωδικόςΔΟΥ As String, ByVal Original_ΔεκαδικάΠοσοτήτων As Global.System.Nullable(Of Integer), ByVal Original_ΔεκαδικάΤιμών As Global.System.Nullable(Of Integer), ByVal Original_ΔεκαδικάΑξιών As Global.System.Nullable(Of Integer), ByVal Original_ΔεκαδικάΠοσοστών As Global.System.Nullable(Of Integer), ByVal Original_ΑυτόματηΔιόρθωσηΕλληνικών As Global.System.Nullable(Of Boolean), ByVal Original_ΕνεργοποίησηΩςPrinterServerΠαραστατικών As Global.System.Nullable(Of Boolean), ByVal Original_ΛογιστικοποίησηΕως As Global.System.Nullable(Of Date), ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Global.System.Nullable(Of Integer), ByVal Original_ΕλεγχοςΥπολοίπουΕίδους As Global.System.Nullable(Of Integer), ByVal Original_ΕλεγχοςΥπολοίπουΠαρτίδας As Global.System.Nullable(Of Integer), ByVal Original_ΕλεγχοςΗμερομηνίαςΠαρτίδας As Global.System.Nullable(Of Integer), ByVal Original_ΕλεγχοςΥπολοίπουΣΝ As Global.System.Nullable(Of Integer), ByVal Original_ΕλεγχοςΥπολοίπουΣυναλ As Global.System.Nullable(Of Integer), ByVal Original_ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Global.System.Nullable(Of Integer), ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Global.System.Nullable(Of Integer), ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Global.System.Nullable(Of Integer), ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Global.System.Nullable(Of Integer), ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Global.System.Nullable(Of Integer), ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Global.System.Nullable(Of Integer), ByVal Original_ΔιαχωριστικόΛογαριασμώνΛογιστικής As String, ByVal Original_ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Global.System.Nullable(Of Boolean), ByVal Original_ΑρθραΚαιΑπόΤαΑκυρωμένα As Global.System.Nullable(Of Boolean), ByVal Original_ΟχιΕλληνικάΣτονΚωδικόΕίδους As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΤιμοκαταλόγων As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΚρατήσεων As Global.System.Nullable(Of Boolean), ByVal Original_ΠεριγραφήΜονΜέτρησης As String, ByVal Original_ΧρήσηΑυτοκινήτων As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΣειριακών As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΠαρτίδων As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηWiFiΜετρήσεων As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΕιδώνDropDown As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal Original_ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean), ByVal Original_ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Global.System.Nullable(Of Boolean), ByVal Original_ΤιμήΠόντου As Global.System.Nullable(Of Decimal), ByVal Original_ΠοσοστόΈκπτωσηςΣεΠόντους As Global.System.Nullable(Of Decimal), ByVal Original_ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Τίτλος1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Τίτλος1,String)
            End If
            If (Τίτλος2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Τίτλος2,String)
            End If
            If (Διεύθυνση1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Διεύθυνση1,String)
            End If
            If (Διεύθυνση2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Διεύθυνση2,String)
            End If
            If (ΤΚ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ΤΚ,String)
            End If
            If (Πόλη Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Πόλη,String)
            End If
            If (Περιοχή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Περιοχή,String)
            End If
            If (Τηλέφωνο Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Τηλέφωνο,String)
            End If
            If (ΔΟΥ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ΔΟΥ,String)
            End If
            If (ΑΦΜ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(ΑΦΜ,String)
            End If
            If (DataBaseVersion Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(DataBaseVersion,String)
            End If
            If (ΠαραστGUIDΧρέωσηςΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(ΠαραστGUIDΧρέωσηςΣυναλ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΠίστωσηςΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ΠαραστGUIDΠίστωσηςΣυναλ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΑπογραφΑποθ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ΠαραστGUIDΑπογραφΑποθ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (GUIDΣυναλΕμείς.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(GUIDΣυναλΕμείς.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΔιορθωτικήΑποθ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(ΠαραστGUIDΔιορθωτικήΑποθ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ΟμάδαΜενού Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(ΟμάδαΜενού,String)
            End If
            If (ΥποκατάστημαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ΥποκατάστημαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ΠαραστGUIDΣύνθεση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(ΠαραστGUIDΣύνθεση.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ΚωδικόςΔΟΥ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(ΚωδικόςΔΟΥ,String)
            End If
            If (ΔεκαδικάΠοσοτήτων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(ΔεκαδικάΠοσοτήτων.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ΔεκαδικάΤιμών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(ΔεκαδικάΤιμών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ΔεκαδικάΑξιών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(ΔεκαδικάΑξιών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ΔεκαδικάΠοσοστών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(ΔεκαδικάΠοσοστών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ΑυτόματηΔιόρθωσηΕλληνικών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(ΑυτόματηΔιόρθωσηΕλληνικών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ΕνεργοποίησηΩςPrinterServerΠαραστατικών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(ΕνεργοποίησηΩςPrinterServerΠαραστατικών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ΛογιστικοποίησηΕως.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(ΛογιστικοποίησηΕως.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(ΕλεγχοςΥπολοίπουΕίδους.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΠαρτίδας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(ΕλεγχοςΥπολοίπουΠαρτίδας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΗμερομηνίαςΠαρτίδας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(ΕλεγχοςΗμερομηνίαςΠαρτίδας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΣΝ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(ΕλεγχοςΥπολοίπουΣΝ.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(ΕλεγχοςΥπολοίπουΣυναλ.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (ΔιαχωριστικόΛογαριασμώνΛογιστικής Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(ΔιαχωριστικόΛογαριασμώνΛογιστικής,String)
            End If
            If (ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (ΑρθραΚαιΑπόΤαΑκυρωμένα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(ΑρθραΚαιΑπόΤαΑκυρωμένα.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ΟχιΕλληνικάΣτονΚωδικόΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(ΟχιΕλληνικάΣτονΚωδικόΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΤιμοκαταλόγων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(ΧρήσηΤιμοκαταλόγων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΚρατήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(ΧρήσηΚρατήσεων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ΠεριγραφήΜονΜέτρησης Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(ΠεριγραφήΜονΜέτρησης,String)
            End If
            If (ΧρήσηΑυτοκινήτων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(ΧρήσηΑυτοκινήτων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΣειριακών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(ΧρήσηΣειριακών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΠαρτίδων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(ΧρήσηΠαρτίδων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηWiFiΜετρήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(ΧρήσηWiFiΜετρήσεων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΕιδώνDropDown.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(ΧρήσηΕιδώνDropDown.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ΤιμήΠόντου.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(ΤιμήΠόντου.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx,String)
            End If
            If (DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας,String)
            End If
            If (DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς,String)
            End If
            If (DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx,String)
            End If
            If (ΠοσοστόΈκπτωσηςΣεΠόντους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(ΠοσοστόΈκπτωσηςΣεΠόντους.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_id,System.Guid)
            If (Original_Τίτλος1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_Τίτλος1,String)
            End If
            If (Original_Τίτλος2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_Τίτλος2,String)
            End If
            If (Original_Διεύθυνση1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_Διεύθυνση1,String)
            End If
            If (Original_Διεύθυνση2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_Διεύθυνση2,String)
            End If
            If (Original_ΤΚ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_ΤΚ,String)
            End If
            If (Original_Πόλη Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_Πόλη,String)
            End If
            If (Original_Περιοχή Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_Περιοχή,String)
            End If
            If (Original_Τηλέφωνο Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_Τηλέφωνο,String)
            End If
            If (Original_ΔΟΥ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_ΔΟΥ,String)
            End If
            If (Original_ΑΦΜ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_ΑΦΜ,String)
            End If
            If (Original_DataBaseVersion Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_DataBaseVersion,String)
            End If
            If (Original_ΠαραστGUIDΧρέωσηςΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_ΠαραστGUIDΧρέωσηςΣυναλ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠαραστGUIDΠίστωσηςΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_ΠαραστGUIDΠίστωσηςΣυναλ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠαραστGUIDΑπογραφΑποθ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_ΠαραστGUIDΑπογραφΑποθ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_GUIDΣυναλΕμείς.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_GUIDΣυναλΕμείς.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠαραστGUIDΔιορθωτικήΑποθ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_ΠαραστGUIDΔιορθωτικήΑποθ.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_ΟμάδαΜενού Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_ΟμάδαΜενού,String)
            End If
            If (Original_ΥποκατάστημαGUID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_ΥποκατάστημαGUID.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠαραστGUIDΣύνθεση.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_ΠαραστGUIDΣύνθεση.Value,System.Guid)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_ΚωδικόςΔΟΥ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_ΚωδικόςΔΟΥ,String)
            End If
            If (Original_ΔεκαδικάΠοσοτήτων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_ΔεκαδικάΠοσοτήτων.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔεκαδικάΤιμών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_ΔεκαδικάΤιμών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔεκαδικάΑξιών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_ΔεκαδικάΑξιών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔεκαδικάΠοσοστών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_ΔεκαδικάΠοσοστών.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑυτόματηΔιόρθωσηΕλληνικών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_ΑυτόματηΔιόρθωσηΕλληνικών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕνεργοποίησηΩςPrinterServerΠαραστατικών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_ΕνεργοποίησηΩςPrinterServerΠαραστατικών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_ΛογιστικοποίησηΕως.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_ΛογιστικοποίησηΕως.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕλεγχοςΥπολοίπουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_ΕλεγχοςΥπολοίπουΕίδους.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕλεγχοςΥπολοίπουΠαρτίδας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_ΕλεγχοςΥπολοίπουΠαρτίδας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕλεγχοςΗμερομηνίαςΠαρτίδας.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_ΕλεγχοςΗμερομηνίαςΠαρτίδας.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕλεγχοςΥπολοίπουΣΝ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_ΕλεγχοςΥπολοίπουΣΝ.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕλεγχοςΥπολοίπουΣυναλ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_ΕλεγχοςΥπολοίπουΣυναλ.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔιαχωριστικόΛογαριασμώνΛογιστικής Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_ΔιαχωριστικόΛογαριασμώνΛογιστικής,String)
            End If
            If (Original_ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑρθραΚαιΑπόΤαΑκυρωμένα.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_ΑρθραΚαιΑπόΤαΑκυρωμένα.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_ΟχιΕλληνικάΣτονΚωδικόΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_ΟχιΕλληνικάΣτονΚωδικόΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΤιμοκαταλόγων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_ΧρήσηΤιμοκαταλόγων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΚρατήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_ΧρήσηΚρατήσεων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠεριγραφήΜονΜέτρησης Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_ΠεριγραφήΜονΜέτρησης,String)
            End If
            If (Original_ΧρήσηΑυτοκινήτων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_ΧρήσηΑυτοκινήτων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΣειριακών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_ΧρήσηΣειριακών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΠαρτίδων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_ΧρήσηΠαρτίδων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηWiFiΜετρήσεων.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_ΧρήσηWiFiΜετρήσεων.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΕιδώνDropDown.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_ΧρήσηΕιδώνDropDown.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_ΤιμήΠόντου.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_ΤιμήΠόντου.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_ΠοσοστόΈκπτωσηςΣεΠόντους.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_ΠοσοστόΈκπτωσηςΣεΠόντους.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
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
