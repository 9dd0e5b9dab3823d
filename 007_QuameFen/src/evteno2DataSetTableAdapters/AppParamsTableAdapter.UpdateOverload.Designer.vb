Namespace evteno2DataSetTableAdapters
    
    Partial Public Class AppParamsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overridable Overloads Function Update( _
                    ByVal Τίτλος1 As String,  _
                    ByVal Τίτλος2 As String,  _
                    ByVal Διεύθυνση1 As String,  _
                    ByVal Διεύθυνση2 As String,  _
                    ByVal ΤΚ As String,  _
                    ByVal Πόλη As String,  _
                    ByVal Περιοχή As String,  _
                    ByVal Τηλέφωνο As String,  _
                    ByVal ΔΟΥ As String,  _
                    ByVal ΑΦΜ As String,  _
                    ByVal DataBaseVersion As String,  _
                    ByVal ΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΠαραστGUIDΑπογραφΑποθ As Global.System.Nullable(Of System.Guid),  _
                    ByVal GUIDΣυναλΕμείς As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Global.System.Nullable(Of Integer),  _
                    ByVal ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Global.System.Nullable(Of Integer),  _
                    ByVal ΟμάδαΜενού As String,  _
                    ByVal ΥποκατάστημαGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΠαραστGUIDΣύνθεση As Global.System.Nullable(Of System.Guid),  _
                    ByVal ΚωδικόςΔΟΥ As String,  _
                    ByVal ΔεκαδικάΠοσοτήτων As Global.System.Nullable(Of Integer),  _
                    ByVal ΔεκαδικάΤιμών As Global.System.Nullable(Of Integer),  _
                    ByVal ΔεκαδικάΑξιών As Global.System.Nullable(Of Integer),  _
                    ByVal ΔεκαδικάΠοσοστών As Global.System.Nullable(Of Integer),  _
                    ByVal ΑυτόματηΔιόρθωσηΕλληνικών As Global.System.Nullable(Of Boolean),  _
                    ByVal ΕνεργοποίησηΩςPrinterServerΠαραστατικών As Global.System.Nullable(Of Boolean),  _
                    ByVal ΛογιστικοποίησηΕως As Global.System.Nullable(Of Date),  _
                    ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Global.System.Nullable(Of Integer),  _
                    ByVal ΕλεγχοςΥπολοίπουΕίδους As Global.System.Nullable(Of Integer),  _
                    ByVal ΕλεγχοςΥπολοίπουΠαρτίδας As Global.System.Nullable(Of Integer),  _
                    ByVal ΕλεγχοςΗμερομηνίαςΠαρτίδας As Global.System.Nullable(Of Integer),  _
                    ByVal ΕλεγχοςΥπολοίπουΣΝ As Global.System.Nullable(Of Integer),  _
                    ByVal ΕλεγχοςΥπολοίπουΣυναλ As Global.System.Nullable(Of Integer),  _
                    ByVal ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Global.System.Nullable(Of Integer),  _
                    ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal ΔιαχωριστικόΛογαριασμώνΛογιστικής As String,  _
                    ByVal ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Global.System.Nullable(Of Boolean),  _
                    ByVal ΑρθραΚαιΑπόΤαΑκυρωμένα As Global.System.Nullable(Of Boolean),  _
                    ByVal ΟχιΕλληνικάΣτονΚωδικόΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΤιμοκαταλόγων As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΚρατήσεων As Global.System.Nullable(Of Boolean),  _
                    ByVal ΠεριγραφήΜονΜέτρησης As String,  _
                    ByVal ΧρήσηΑυτοκινήτων As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΣειριακών As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΠαρτίδων As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηWiFiΜετρήσεων As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΕιδώνDropDown As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal ΤιμήΠόντου As Global.System.Nullable(Of Decimal),  _
                    ByVal DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx As String,  _
                    ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας As String,  _
                    ByVal DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς As String,  _
                    ByVal DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx As String,  _
                    ByVal ΠοσοστόΈκπτωσηςΣεΠόντους As Global.System.Nullable(Of Decimal),  _
                    ByVal ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_id As System.Guid,  _
                    ByVal Original_Τίτλος1 As String,  _
                    ByVal Original_Τίτλος2 As String,  _
                    ByVal Original_Διεύθυνση1 As String,  _
                    ByVal Original_Διεύθυνση2 As String,  _
                    ByVal Original_ΤΚ As String,  _
                    ByVal Original_Πόλη As String,  _
                    ByVal Original_Περιοχή As String,  _
                    ByVal Original_Τηλέφωνο As String,  _
                    ByVal Original_ΔΟΥ As String,  _
                    ByVal Original_ΑΦΜ As String,  _
                    ByVal Original_DataBaseVersion As String,  _
                    ByVal Original_ΠαραστGUIDΧρέωσηςΣυναλ As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΠαραστGUIDΠίστωσηςΣυναλ As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΠαραστGUIDΑπογραφΑποθ As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_GUIDΣυναλΕμείς As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΠαραστGUIDΔιορθωτικήΑποθ As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΟμάδαΜενού As String,  _
                    ByVal Original_ΥποκατάστημαGUID As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΠαραστGUIDΣύνθεση As Global.System.Nullable(Of System.Guid),  _
                    ByVal Original_ΚωδικόςΔΟΥ As String,  _
                    ByVal Original_ΔεκαδικάΠοσοτήτων As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΔεκαδικάΤιμών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΔεκαδικάΑξιών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΔεκαδικάΠοσοστών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑυτόματηΔιόρθωσηΕλληνικών As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΕνεργοποίησηΩςPrinterServerΠαραστατικών As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΛογιστικοποίησηΕως As Global.System.Nullable(Of Date),  _
                    ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΕλεγχοςΥπολοίπουΕίδους As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΕλεγχοςΥπολοίπουΠαρτίδας As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΕλεγχοςΗμερομηνίαςΠαρτίδας As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΕλεγχοςΥπολοίπουΣΝ As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΕλεγχοςΥπολοίπουΣυναλ As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΔιαχωριστικόΛογαριασμώνΛογιστικής As String,  _
                    ByVal Original_ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΑρθραΚαιΑπόΤαΑκυρωμένα As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΟχιΕλληνικάΣτονΚωδικόΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΤιμοκαταλόγων As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΚρατήσεων As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΠεριγραφήΜονΜέτρησης As String,  _
                    ByVal Original_ΧρήσηΑυτοκινήτων As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΣειριακών As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΠαρτίδων As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηWiFiΜετρήσεων As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΕιδώνDropDown As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΤιμήΠόντου As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΠοσοστόΈκπτωσηςΣεΠόντους As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Original_id, Τίτλος1, Τίτλος2, Διεύθυνση1, Διεύθυνση2, ΤΚ, Πόλη, Περιοχή, Τηλέφωνο, ΔΟΥ, ΑΦΜ, DataBaseVersion, ΠαραστGUIDΧρέωσηςΣυναλ, ΠαραστGUIDΠίστωσηςΣυναλ, ΠαραστGUIDΑπογραφΑποθ, GUIDΣυναλΕμείς, ΠαραστGUIDΔιορθωτικήΑποθ, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών, ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ, ΟμάδαΜενού, ΥποκατάστημαGUID, ΠαραστGUIDΣύνθεση, ΚωδικόςΔΟΥ, ΔεκαδικάΠοσοτήτων, ΔεκαδικάΤιμών, ΔεκαδικάΑξιών, ΔεκαδικάΠοσοστών, ΑυτόματηΔιόρθωσηΕλληνικών, ΕνεργοποίησηΩςPrinterServerΠαραστατικών, ΛογιστικοποίησηΕως, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής, ΕλεγχοςΥπολοίπουΕίδους, ΕλεγχοςΥπολοίπουΠαρτίδας, ΕλεγχοςΗμερομηνίαςΠαρτίδας, ΕλεγχοςΥπολοίπουΣΝ, ΕλεγχοςΥπολοίπουΣυναλ, ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού, ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού, ΔιαχωριστικόΛογαριασμώνΛογιστικής, ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ, ΑρθραΚαιΑπόΤαΑκυρωμένα, ΟχιΕλληνικάΣτονΚωδικόΕίδους, ΧρήσηΤιμοκαταλόγων, ΧρήσηΚρατήσεων, ΠεριγραφήΜονΜέτρησης, ΧρήσηΑυτοκινήτων, ΧρήσηΣειριακών, ΧρήσηΠαρτίδων, ΧρήσηWiFiΜετρήσεων, ΧρήσηΕιδώνDropDown, ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους, ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους, ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους, ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους, ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους, ΤιμήΠόντου, DC_Service_Evteno2Labels_Αρχείο_Φόρμας_Χωρίς_repx, DC_Service_Evteno2Labels_Εκτυπωτής_Ετικέτας, DC_Service_Evteno2Labels_Εκτυπωτής_Αναφοράς, DC_Service_Evteno2Labels_Αρχείο_ΦόρμαςΕτικέτας_Χωρίς_repx, ΠοσοστόΈκπτωσηςΣεΠόντους, ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών, Original_id, Original_Τίτλος1, Original_Τίτλος2, Original_Διεύθυνση1, Original_Διεύθυνση2, Original_ΤΚ, Original_Πόλη, Original_Περιοχή, Original_Τηλέφωνο, Original_ΔΟΥ, Original_ΑΦΜ, Original_DataBaseVersion, Original_ΠαραστGUIDΧρέωσηςΣυναλ, Original_ΠαραστGUIDΠίστωσηςΣυναλ, Original_ΠαραστGUIDΑπογραφΑποθ, Original_GUIDΣυναλΕμείς, Original_ΠαραστGUIDΔιορθωτικήΑποθ, Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΕιδών, Original_ΜήκοςΨηφίωνΑυτόματηςΑρίθμησηςΣυναλ, Original_ΟμάδαΜενού, Original_ΥποκατάστημαGUID, Original_ΠαραστGUIDΣύνθεση, Original_ΚωδικόςΔΟΥ, Original_ΔεκαδικάΠοσοτήτων, Original_ΔεκαδικάΤιμών, Original_ΔεκαδικάΑξιών, Original_ΔεκαδικάΠοσοστών, Original_ΑυτόματηΔιόρθωσηΕλληνικών, Original_ΕνεργοποίησηΩςPrinterServerΠαραστατικών, Original_ΛογιστικοποίησηΕως, Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικής, Original_ΕλεγχοςΥπολοίπουΕίδους, Original_ΕλεγχοςΥπολοίπουΠαρτίδας, Original_ΕλεγχοςΗμερομηνίαςΠαρτίδας, Original_ΕλεγχοςΥπολοίπουΣΝ, Original_ΕλεγχοςΥπολοίπουΣυναλ, Original_ΕλεγχοςΥπολοίπουΣυναλΚαιΆληκτα, Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςAΒαθμού, Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΒΒαθμού, Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΓΒαθμού, Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΔΒαθμού, Original_ΜήκοςΨηφίωνΛογαριασμώνΛογιστικήςΕΒαθμού, Original_ΔιαχωριστικόΛογαριασμώνΛογιστικής, Original_ΚλειδωμένηΑναλογίαΜεΕναλλΜΜ, Original_ΑρθραΚαιΑπόΤαΑκυρωμένα, Original_ΟχιΕλληνικάΣτονΚωδικόΕίδους, Original_ΧρήσηΤιμοκαταλόγων, Original_ΧρήσηΚρατήσεων, Original_ΠεριγραφήΜονΜέτρησης, Original_ΧρήσηΑυτοκινήτων, Original_ΧρήσηΣειριακών, Original_ΧρήσηΠαρτίδων, Original_ΧρήσηWiFiΜετρήσεων, Original_ΧρήσηΕιδώνDropDown, Original_ΧρήσηΜονάδωνΜέτρησηςDropDownΣτηνΓραμμήΤουΕίδους, Original_ΧρήσηΧρώμαΜέγεθοςΣτηνΓραμμήΤουΕίδους, Original_ΧρήσηΚωδικοποίησηςΠρομηθευτήΣτηνΓραμμήΤουΕίδους, Original_ΧρήσηΥπολοίπουΣτηνΓραμμήΤουΕίδους, Original_ΑναζήτησηΠαρτίδαςΑπόΤονΚωδικόΕίδους, Original_ΤιμήΠόντου, Original_ΠοσοστόΈκπτωσηςΣεΠόντους, Original_ΔιαθέσιμηΜεταβολήΑξίαςΜετρητών)
        End Function
    End Class
    
End Namespace
