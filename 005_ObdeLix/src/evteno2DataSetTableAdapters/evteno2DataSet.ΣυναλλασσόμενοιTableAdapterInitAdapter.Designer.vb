Namespace evteno2DataSetTableAdapters
    
    Partial Public Class ΣυναλλασσόμενοιTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Συναλλασσόμενοι"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Πόλη", "Πόλη")
            tableMapping.ColumnMappings.Add("ΚατηγορίαΦΠΑGUID", "ΚατηγορίαΦΠΑGUID")
            tableMapping.ColumnMappings.Add("ΑΦΜ", "ΑΦΜ")
            tableMapping.ColumnMappings.Add("ΤΚ", "ΤΚ")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Ανενεργός", "Ανενεργός")
            tableMapping.ColumnMappings.Add("ΔΟΥGUID", "ΔΟΥGUID")
            tableMapping.ColumnMappings.Add("Επωνυμία", "Επωνυμία")
            tableMapping.ColumnMappings.Add("ΚατηγορίαGUID", "ΚατηγορίαGUID")
            tableMapping.ColumnMappings.Add("WebSite", "WebSite")
            tableMapping.ColumnMappings.Add("Τηλέφωνα", "Τηλέφωνα")
            tableMapping.ColumnMappings.Add("Τηλέφωνο", "Τηλέφωνο")
            tableMapping.ColumnMappings.Add("ΕναλΚωδικός", "ΕναλΚωδικός")
            tableMapping.ColumnMappings.Add("Fax", "Fax")
            tableMapping.ColumnMappings.Add("Διεύθυνση", "Διεύθυνση")
            tableMapping.ColumnMappings.Add("Σχόλια", "Σχόλια")
            tableMapping.ColumnMappings.Add("ΤρόποςΠληρωμήςGUID", "ΤρόποςΠληρωμήςGUID")
            tableMapping.ColumnMappings.Add("Επάγγελμα", "Επάγγελμα")
            tableMapping.ColumnMappings.Add("ΔΟΥ", "ΔΟΥ")
            tableMapping.ColumnMappings.Add("Υπόλοιπο", "Υπόλοιπο")
            tableMapping.ColumnMappings.Add("ΠωλητήςID", "ΠωλητήςID")
            tableMapping.ColumnMappings.Add("Ποσοστό", "Ποσοστό")
            tableMapping.ColumnMappings.Add("ΛογαριασμόςΓενΛογΩςΠελάτης", "ΛογαριασμόςΓενΛογΩςΠελάτης")
            tableMapping.ColumnMappings.Add("ΛογαριασμόςΓενΛογΩςΠρομηθευτής", "ΛογαριασμόςΓενΛογΩςΠρομηθευτής")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΜεταβολής", "ΗμερομηνίαΜεταβολής")
            tableMapping.ColumnMappings.Add("ΤιμοκατάλογοςΠωλGUID", "ΤιμοκατάλογοςΠωλGUID")
            tableMapping.ColumnMappings.Add("ΤιμοκατάλογοςΑγοGUID", "ΤιμοκατάλογοςΑγοGUID")
            tableMapping.ColumnMappings.Add("ΕξαιρείταιΚΕΠΥΟ", "ΕξαιρείταιΚΕΠΥΟ")
            tableMapping.ColumnMappings.Add("ΚινητόΤηλ", "ΚινητόΤηλ")
            tableMapping.ColumnMappings.Add("Ομάδα1", "Ομάδα1")
            tableMapping.ColumnMappings.Add("Νομός", "Νομός")
            tableMapping.ColumnMappings.Add("email", "email")
            tableMapping.ColumnMappings.Add("ΕιδικόςΤιμοκατάλογος", "ΕιδικόςΤιμοκατάλογος")
            tableMapping.ColumnMappings.Add("ΟριοΠίστωσης", "ΟριοΠίστωσης")
            tableMapping.ColumnMappings.Add("ΕλεγχοςΠλαφόν", "ΕλεγχοςΠλαφόν")
            tableMapping.ColumnMappings.Add("ΣτοιχείαΤραπεζών", "ΣτοιχείαΤραπεζών")
            tableMapping.ColumnMappings.Add("Αριθμός1", "Αριθμός1")
            tableMapping.ColumnMappings.Add("Αριθμός2", "Αριθμός2")
            tableMapping.ColumnMappings.Add("Αριθμός3", "Αριθμός3")
            tableMapping.ColumnMappings.Add("Αριθμός4", "Αριθμός4")
            tableMapping.ColumnMappings.Add("Αριθμός5", "Αριθμός5")
            tableMapping.ColumnMappings.Add("Κείμενο1", "Κείμενο1")
            tableMapping.ColumnMappings.Add("Κείμενο2", "Κείμενο2")
            tableMapping.ColumnMappings.Add("Κείμενο3", "Κείμενο3")
            tableMapping.ColumnMappings.Add("Κείμενο4", "Κείμενο4")
            tableMapping.ColumnMappings.Add("Κείμενο5", "Κείμενο5")
            tableMapping.ColumnMappings.Add("Πίνακας1", "Πίνακας1")
            tableMapping.ColumnMappings.Add("Πίνακας2", "Πίνακας2")
            tableMapping.ColumnMappings.Add("Πίνακας3", "Πίνακας3")
            tableMapping.ColumnMappings.Add("Πίνακας4", "Πίνακας4")
            tableMapping.ColumnMappings.Add("Πίνακας5", "Πίνακας5")
            tableMapping.ColumnMappings.Add("Ημερομηνία1", "Ημερομηνία1")
            tableMapping.ColumnMappings.Add("Ημερομηνία2", "Ημερομηνία2")
            tableMapping.ColumnMappings.Add("Ημερομηνία3", "Ημερομηνία3")
            tableMapping.ColumnMappings.Add("Ημερομηνία4", "Ημερομηνία4")
            tableMapping.ColumnMappings.Add("Ημερομηνία5", "Ημερομηνία5")
            tableMapping.ColumnMappings.Add("Αριθμός6", "Αριθμός6")
            tableMapping.ColumnMappings.Add("Αριθμός7", "Αριθμός7")
            tableMapping.ColumnMappings.Add("Αριθμός8", "Αριθμός8")
            tableMapping.ColumnMappings.Add("Αριθμός9", "Αριθμός9")
            tableMapping.ColumnMappings.Add("Αριθμός10", "Αριθμός10")
            tableMapping.ColumnMappings.Add("Κείμενο6", "Κείμενο6")
            tableMapping.ColumnMappings.Add("Κείμενο7", "Κείμενο7")
            tableMapping.ColumnMappings.Add("Κείμενο8", "Κείμενο8")
            tableMapping.ColumnMappings.Add("Κείμενο9", "Κείμενο9")
            tableMapping.ColumnMappings.Add("Κείμενο10", "Κείμενο10")
            tableMapping.ColumnMappings.Add("Πίνακας6", "Πίνακας6")
            tableMapping.ColumnMappings.Add("Πίνακας7", "Πίνακας7")
            tableMapping.ColumnMappings.Add("Πίνακας8", "Πίνακας8")
            tableMapping.ColumnMappings.Add("Πίνακας9", "Πίνακας9")
            tableMapping.ColumnMappings.Add("Πίνακας10", "Πίνακας10")
            tableMapping.ColumnMappings.Add("Ημερομηνία6", "Ημερομηνία6")
            tableMapping.ColumnMappings.Add("Ημερομηνία7", "Ημερομηνία7")
            tableMapping.ColumnMappings.Add("Ημερομηνία8", "Ημερομηνία8")
            tableMapping.ColumnMappings.Add("Ημερομηνία9", "Ημερομηνία9")
            tableMapping.ColumnMappings.Add("Ημερομηνία10", "Ημερομηνία10")
            tableMapping.ColumnMappings.Add("ΚεντρικόGUID", "ΚεντρικόGUID")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΑνοίγματος", "ΗμερομηνίαΑνοίγματος")
            tableMapping.ColumnMappings.Add("ΓΓΠΣΑριθμόςΦοροκάρτας", "ΓΓΠΣΑριθμόςΦοροκάρτας")
            tableMapping.ColumnMappings.Add("ΚλειδίΕπικοινωνίαςGUID", "ΚλειδίΕπικοινωνίαςGUID")
            tableMapping.ColumnMappings.Add("Χώρα", "Χώρα")
            tableMapping.ColumnMappings.Add("ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις")
            tableMapping.ColumnMappings.Add("ΣυναλλΟμάδαGUID", "ΣυναλλΟμάδαGUID")
            tableMapping.ColumnMappings.Add("ΣυναλλΚατηγορίαGUID", "ΣυναλλΚατηγορίαGUID")
            tableMapping.ColumnMappings.Add("ΣυναλλΥποκατηγορίαGUID", "ΣυναλλΥποκατηγορίαGUID")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("Αριθμός11", "Αριθμός11")
            tableMapping.ColumnMappings.Add("Αριθμός12", "Αριθμός12")
            tableMapping.ColumnMappings.Add("Αριθμός13", "Αριθμός13")
            tableMapping.ColumnMappings.Add("Αριθμός14", "Αριθμός14")
            tableMapping.ColumnMappings.Add("Αριθμός15", "Αριθμός15")
            tableMapping.ColumnMappings.Add("Αριθμός16", "Αριθμός16")
            tableMapping.ColumnMappings.Add("Αριθμός17", "Αριθμός17")
            tableMapping.ColumnMappings.Add("Αριθμός18", "Αριθμός18")
            tableMapping.ColumnMappings.Add("Αριθμός19", "Αριθμός19")
            tableMapping.ColumnMappings.Add("ΕχειΚάρταΜέλους", "ΕχειΚάρταΜέλους")
            tableMapping.ColumnMappings.Add("ΚωδικόςSearchAny", "ΚωδικόςSearchAny")
            tableMapping.ColumnMappings.Add("ΕπωνυμίαSearchAny", "ΕπωνυμίαSearchAny")
            tableMapping.ColumnMappings.Add("ΜόνοΓιαΔιακίνησηΕιδών", "ΜόνοΓιαΔιακίνησηΕιδών")
            tableMapping.ColumnMappings.Add("ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου")
            tableMapping.ColumnMappings.Add("Υπεύθυνος", "Υπεύθυνος")
            tableMapping.ColumnMappings.Add("ΕίδηΦασόνΕπικGUID", "ΕίδηΦασόνΕπικGUID")
            tableMapping.ColumnMappings.Add("ΛογιστικήΟμάδαGUID", "ΛογιστικήΟμάδαGUID")
            tableMapping.ColumnMappings.Add("Ίδιώτης", "Ίδιώτης")
            tableMapping.ColumnMappings.Add("ΌριοΠόντων", "ΌριοΠόντων")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Συναλλασσόμενοι] WHERE (([id] = @Original_id))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Συναλλασσόμενοι] ([id], [Πόλη], [ΚατηγορίαΦΠΑGUID], [ΑΦΜ], [ΤΚ], "& _ 
                "[Κωδικός], [Ανενεργός], [ΔΟΥGUID], [Επωνυμία], [ΚατηγορίαGUID], [WebSite], "& _ 
                "[Τηλέφωνα], [Τηλέφωνο], [ΕναλΚωδικός], [Fax], [Διεύθυνση], [Σχόλια], "& _ 
                "[ΤρόποςΠληρωμήςGUID], [Επάγγελμα], [ΔΟΥ], [Υπόλοιπο], [ΠωλητήςID], [Ποσοστό], "& _ 
                "[ΛογαριασμόςΓενΛογΩςΠελάτης], [ΛογαριασμόςΓενΛογΩςΠρομηθευτής], "& _ 
                "[ΗμερομηνίαΜεταβολής], [ΤιμοκατάλογοςΠωλGUID], [ΤιμοκατάλογοςΑγοGUID], "& _ 
                "[ΕξαιρείταιΚΕΠΥΟ], [ΚινητόΤηλ], [Ομάδα1], [Νομός], [email], [ΕιδικόςΤιμοκατάλογος], "& _ 
                "[ΟριοΠίστωσης], [ΕλεγχοςΠλαφόν], [ΣτοιχείαΤραπεζών], [Αριθμός1], [Αριθμός2], "& _ 
                "[Αριθμός3], [Αριθμός4], [Αριθμός5], [Κείμενο1], [Κείμενο2], [Κείμενο3], "& _ 
                "[Κείμενο4], [Κείμενο5], [Πίνακας1], [Πίνακας2], [Πίνακας3], [Πίνακας4], "& _ 
                "[Πίνακας5], [Ημερομηνία1], [Ημερομηνία2], [Ημερομηνία3], [Ημερομηνία4], "& _ 
                "[Ημερομηνία5], [Αριθμός6], [Αριθμός7], [Αριθμός8], [Αριθμός9], [Αριθμός10], "& _ 
                "[Κείμενο6], [Κείμενο7], [Κείμενο8], [Κείμενο9], [Κείμενο10], [Πίνακας6], "& _ 
                "[Πίνακας7], [Πίνακας8], [Πίνακας9], [Πίνακας10], [Ημερομηνία6], [Ημερομηνία7], "& _ 
                "[Ημερομηνία8], [Ημερομηνία9], [Ημερομηνία10], [ΚεντρικόGUID], "& _ 
                "[ΗμερομηνίαΑνοίγματος], [ΓΓΠΣΑριθμόςΦοροκάρτας], [ΚλειδίΕπικοινωνίαςGUID], "& _ 
                "[Χώρα], [ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις], [ΣυναλλΟμάδαGUID], "& _ 
                "[ΣυναλλΚατηγορίαGUID], [ΣυναλλΥποκατηγορίαGUID], [LastUpdate], [Αριθμός11], "& _ 
                "[Αριθμός12], [Αριθμός13], [Αριθμός14], [Αριθμός15], [Αριθμός16], [Αριθμός17], "& _ 
                "[Αριθμός18], [Αριθμός19], [ΕχειΚάρταΜέλους], [ΚωδικόςSearchAny], "& _ 
                "[ΕπωνυμίαSearchAny], [ΜόνοΓιαΔιακίνησηΕιδών], [ΜόνοΤαΕίδηΤουΤιμοκαταλόγου], "& _ 
                "[Υπεύθυνος], [ΕίδηΦασόνΕπικGUID], [ΛογιστικήΟμάδαGUID], [Ίδιώτης], [ΌριοΠόντων]) "& _ 
                "VALUES (@id, @Πόλη, @ΚατηγορίαΦΠΑGUID, @ΑΦΜ, @ΤΚ, @Κωδικός, @Ανενεργός, "& _ 
                "@ΔΟΥGUID, @Επωνυμία, @ΚατηγορίαGUID, @WebSite, @Τηλέφωνα, @Τηλέφωνο, "& _ 
                "@ΕναλΚωδικός, @Fax, @Διεύθυνση, @Σχόλια, @ΤρόποςΠληρωμήςGUID, @Επάγγελμα, "& _ 
                "@ΔΟΥ, @Υπόλοιπο, @ΠωλητήςID, @Ποσοστό, @ΛογαριασμόςΓενΛογΩςΠελάτης, "& _ 
                "@ΛογαριασμόςΓενΛογΩςΠρομηθευτής, @ΗμερομηνίαΜεταβολής, @ΤιμοκατάλογοςΠωλGUID, "& _ 
                "@ΤιμοκατάλογοςΑγοGUID, @ΕξαιρείταιΚΕΠΥΟ, @ΚινητόΤηλ, @Ομάδα1, @Νομός, @email, "& _ 
                "@ΕιδικόςΤιμοκατάλογος, @ΟριοΠίστωσης, @ΕλεγχοςΠλαφόν, @ΣτοιχείαΤραπεζών, "& _ 
                "@Αριθμός1, @Αριθμός2, @Αριθμός3, @Αριθμός4, @Αριθμός5, @Κείμενο1, @Κείμενο2, "& _ 
                "@Κείμενο3, @Κείμενο4, @Κείμενο5, @Πίνακας1, @Πίνακας2, @Πίνακας3, @Πίνακας4, "& _ 
                "@Πίνακας5, @Ημερομηνία1, @Ημερομηνία2, @Ημερομηνία3, @Ημερομηνία4, @Ημερομηνία5, "& _ 
                "@Αριθμός6, @Αριθμός7, @Αριθμός8, @Αριθμός9, @Αριθμός10, @Κείμενο6, @Κείμενο7, "& _ 
                "@Κείμενο8, @Κείμενο9, @Κείμενο10, @Πίνακας6, @Πίνακας7, @Πίνακας8, @Πίνακας9, "& _ 
                "@Πίνακας10, @Ημερομηνία6, @Ημερομηνία7, @Ημερομηνία8, @Ημερομηνία9, "& _ 
                "@Ημερομηνία10, @ΚεντρικόGUID, @ΗμερομηνίαΑνοίγματος, @ΓΓΠΣΑριθμόςΦοροκάρτας, "& _ 
                "@ΚλειδίΕπικοινωνίαςGUID, @Χώρα, @ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, "& _ 
                "@ΣυναλλΟμάδαGUID, @ΣυναλλΚατηγορίαGUID, @ΣυναλλΥποκατηγορίαGUID, @LastUpdate, "& _ 
                "@Αριθμός11, @Αριθμός12, @Αριθμός13, @Αριθμός14, @Αριθμός15, @Αριθμός16, "& _ 
                "@Αριθμός17, @Αριθμός18, @Αριθμός19, @ΕχειΚάρταΜέλους, @ΚωδικόςSearchAny, "& _ 
                "@ΕπωνυμίαSearchAny, @ΜόνοΓιαΔιακίνησηΕιδών, @ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, "& _ 
                "@Υπεύθυνος, @ΕίδηΦασόνΕπικGUID, @ΛογιστικήΟμάδαGUID, @Ίδιώτης, @ΌριοΠόντων);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SELECT id, Πόλη, ΚατηγορίαΦΠΑGUID, ΑΦΜ, ΤΚ, Κωδικός, Ανενεργός, ΔΟΥGUID, "& _ 
                "Επωνυμία, ΚατηγορίαGUID, WebSite, Τηλέφωνα, Τηλέφωνο, ΕναλΚωδικός, Fax, "& _ 
                "Διεύθυνση, Σχόλια, ΤρόποςΠληρωμήςGUID, Επάγγελμα, ΔΟΥ, Υπόλοιπο, ΠωλητήςID, "& _ 
                "Ποσοστό, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓενΛογΩςΠρομηθευτής, "& _ 
                "ΗμερομηνίαΜεταβολής, ΤιμοκατάλογοςΠωλGUID, ΤιμοκατάλογοςΑγοGUID, "& _ 
                "ΕξαιρείταιΚΕΠΥΟ, ΚινητόΤηλ, Ομάδα1, Νομός, email, ΕιδικόςΤιμοκατάλογος, "& _ 
                "ΟριοΠίστωσης, ΕλεγχοςΠλαφόν, ΣτοιχείαΤραπεζών, Αριθμός1, Αριθμός2, Αριθμός3, "& _ 
                "Αριθμός4, Αριθμός5, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, "& _ 
                "Πίνακας1, Πίνακας2, Πίνακας3, Πίνακας4, Πίνακας5, Ημερομηνία1, Ημερομηνία2, "& _ 
                "Ημερομηνία3, Ημερομηνία4, Ημερομηνία5, Αριθμός6, Αριθμός7, Αριθμός8, Αριθμός9, "& _ 
                "Αριθμός10, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Πίνακας6, "& _ 
                "Πίνακας7, Πίνακας8, Πίνακας9, Πίνακας10, Ημερομηνία6, Ημερομηνία7, Ημερομηνία8, "& _ 
                "Ημερομηνία9, Ημερομηνία10, ΚεντρικόGUID, ΗμερομηνίαΑνοίγματος, "& _ 
                "ΓΓΠΣΑριθμόςΦοροκάρτας, ΚλειδίΕπικοινωνίαςGUID, Χώρα, "& _ 
                "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΟμάδαGUID, ΣυναλλΚατηγορίαGUID, "& _ 
                "ΣυναλλΥποκατηγορίαGUID, LastUpdate, Αριθμός11, Αριθμός12, Αριθμός13, "& _ 
                "Αριθμός14, Αριθμός15, Αριθμός16, Αριθμός17, Αριθμός18, Αριθμός19, "& _ 
                "ΕχειΚάρταΜέλους, ΚωδικόςSearchAny, ΕπωνυμίαSearchAny, ΜόνοΓιαΔιακίνησηΕιδών, "& _ 
                "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, Υπεύθυνος, ΕίδηΦασόνΕπικGUID, ΛογιστικήΟμάδαGUID, "& _ 
                "Ίδιώτης, ΌριοΠόντων FROM Συναλλασσόμενοι WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόλη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πόλη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΦΜ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΦΜ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤΚ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤΚ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επωνυμία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επωνυμία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WebSite", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WebSite", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fax", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fax", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Διεύθυνση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Διεύθυνση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχόλια", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχόλια", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επάγγελμα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επάγγελμα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπόλοιπο", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπόλοιπο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσοστό", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Ποσοστό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΜεταβολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΜεταβολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΠωλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΠωλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΑγοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΑγοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚινητόΤηλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚινητόΤηλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ομάδα1", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ομάδα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Νομός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Νομός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@email", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "email", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόςΤιμοκατάλογος", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόςΤιμοκατάλογος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟριοΠίστωσης", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΟριοΠίστωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕλεγχοςΠλαφόν", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕλεγχοςΠλαφόν", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΤραπεζών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΤραπεζών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός5", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία5", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός6", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός7", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός8", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός9", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός10", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία6", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία7", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία8", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία9", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία10", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚεντρικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚεντρικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑνοίγματος", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑνοίγματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Χώρα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Χώρα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΥποκατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΥποκατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός11", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός12", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός13", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός14", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός15", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός16", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός16", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός17", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός17", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός18", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός18", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός19", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός19", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕχειΚάρταΜέλους", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕχειΚάρταΜέλους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπωνυμίαSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπωνυμίαSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπεύθυνος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπεύθυνος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΦασόνΕπικGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΦασόνΕπικGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ίδιώτης", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ίδιώτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΌριοΠόντων", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΌριοΠόντων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Συναλλασσόμενοι] SET [id] = @id, [Πόλη] = @Πόλη, "& _ 
                "[ΚατηγορίαΦΠΑGUID] = @ΚατηγορίαΦΠΑGUID, [ΑΦΜ] = @ΑΦΜ, [ΤΚ] = @ΤΚ, "& _ 
                "[Κωδικός] = @Κωδικός, [Ανενεργός] = @Ανενεργός, [ΔΟΥGUID] = @ΔΟΥGUID, "& _ 
                "[Επωνυμία] = @Επωνυμία, [ΚατηγορίαGUID] = @ΚατηγορίαGUID, [WebSite] = @WebSite, "& _ 
                "[Τηλέφωνα] = @Τηλέφωνα, [Τηλέφωνο] = @Τηλέφωνο, [ΕναλΚωδικός] = @ΕναλΚωδικός, "& _ 
                "[Fax] = @Fax, [Διεύθυνση] = @Διεύθυνση, [Σχόλια] = @Σχόλια, "& _ 
                "[ΤρόποςΠληρωμήςGUID] = @ΤρόποςΠληρωμήςGUID, [Επάγγελμα] = @Επάγγελμα, "& _ 
                "[ΔΟΥ] = @ΔΟΥ, [Υπόλοιπο] = @Υπόλοιπο, [ΠωλητήςID] = @ΠωλητήςID, "& _ 
                "[Ποσοστό] = @Ποσοστό, [ΛογαριασμόςΓενΛογΩςΠελάτης] = @ΛογαριασμόςΓενΛογΩςΠελάτης, "& _ 
                "[ΛογαριασμόςΓενΛογΩςΠρομηθευτής] = @ΛογαριασμόςΓενΛογΩςΠρομηθευτής, "& _ 
                "[ΗμερομηνίαΜεταβολής] = @ΗμερομηνίαΜεταβολής, "& _ 
                "[ΤιμοκατάλογοςΠωλGUID] = @ΤιμοκατάλογοςΠωλGUID, "& _ 
                "[ΤιμοκατάλογοςΑγοGUID] = @ΤιμοκατάλογοςΑγοGUID, "& _ 
                "[ΕξαιρείταιΚΕΠΥΟ] = @ΕξαιρείταιΚΕΠΥΟ, [ΚινητόΤηλ] = @ΚινητόΤηλ, "& _ 
                "[Ομάδα1] = @Ομάδα1, [Νομός] = @Νομός, [email] = @email, "& _ 
                "[ΕιδικόςΤιμοκατάλογος] = @ΕιδικόςΤιμοκατάλογος, [ΟριοΠίστωσης] = @ΟριοΠίστωσης, "& _ 
                "[ΕλεγχοςΠλαφόν] = @ΕλεγχοςΠλαφόν, [ΣτοιχείαΤραπεζών] = @ΣτοιχείαΤραπεζών, "& _ 
                "[Αριθμός1] = @Αριθμός1, [Αριθμός2] = @Αριθμός2, [Αριθμός3] = @Αριθμός3, "& _ 
                "[Αριθμός4] = @Αριθμός4, [Αριθμός5] = @Αριθμός5, [Κείμενο1] = @Κείμενο1, "& _ 
                "[Κείμενο2] = @Κείμενο2, [Κείμενο3] = @Κείμενο3, [Κείμενο4] = @Κείμενο4, "& _ 
                "[Κείμενο5] = @Κείμενο5, [Πίνακας1] = @Πίνακας1, [Πίνακας2] = @Πίνακας2, "& _ 
                "[Πίνακας3] = @Πίνακας3, [Πίνακας4] = @Πίνακας4, [Πίνακας5] = @Πίνακας5, "& _ 
                "[Ημερομηνία1] = @Ημερομηνία1, [Ημερομηνία2] = @Ημερομηνία2, "& _ 
                "[Ημερομηνία3] = @Ημερομηνία3, [Ημερομηνία4] = @Ημερομηνία4, "& _ 
                "[Ημερομηνία5] = @Ημερομηνία5, [Αριθμός6] = @Αριθμός6, [Αριθμός7] = @Αριθμός7, "& _ 
                "[Αριθμός8] = @Αριθμός8, [Αριθμός9] = @Αριθμός9, [Αριθμός10] = @Αριθμός10, "& _ 
                "[Κείμενο6] = @Κείμενο6, [Κείμενο7] = @Κείμενο7, [Κείμενο8] = @Κείμενο8, "& _ 
                "[Κείμενο9] = @Κείμενο9, [Κείμενο10] = @Κείμενο10, [Πίνακας6] = @Πίνακας6, "& _ 
                "[Πίνακας7] = @Πίνακας7, [Πίνακας8] = @Πίνακας8, [Πίνακας9] = @Πίνακας9, "& _ 
                "[Πίνακας10] = @Πίνακας10, [Ημερομηνία6] = @Ημερομηνία6, "& _ 
                "[Ημερομηνία7] = @Ημερομηνία7, [Ημερομηνία8] = @Ημερομηνία8, "& _ 
                "[Ημερομηνία9] = @Ημερομηνία9, [Ημερομηνία10] = @Ημερομηνία10, "& _ 
                "[ΚεντρικόGUID] = @ΚεντρικόGUID, [ΗμερομηνίαΑνοίγματος] = @ΗμερομηνίαΑνοίγματος, "& _ 
                "[ΓΓΠΣΑριθμόςΦοροκάρτας] = @ΓΓΠΣΑριθμόςΦοροκάρτας, "& _ 
                "[ΚλειδίΕπικοινωνίαςGUID] = @ΚλειδίΕπικοινωνίαςGUID, [Χώρα] = @Χώρα, "& _ 
                "[ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις] = @ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, "& _ 
                "[ΣυναλλΟμάδαGUID] = @ΣυναλλΟμάδαGUID, [ΣυναλλΚατηγορίαGUID] = @ΣυναλλΚατηγορίαGUID, "& _ 
                "[ΣυναλλΥποκατηγορίαGUID] = @ΣυναλλΥποκατηγορίαGUID, [LastUpdate] = @LastUpdate, "& _ 
                "[Αριθμός11] = @Αριθμός11, [Αριθμός12] = @Αριθμός12, [Αριθμός13] = @Αριθμός13, "& _ 
                "[Αριθμός14] = @Αριθμός14, [Αριθμός15] = @Αριθμός15, [Αριθμός16] = @Αριθμός16, "& _ 
                "[Αριθμός17] = @Αριθμός17, [Αριθμός18] = @Αριθμός18, [Αριθμός19] = @Αριθμός19, "& _ 
                "[ΕχειΚάρταΜέλους] = @ΕχειΚάρταΜέλους, [ΚωδικόςSearchAny] = @ΚωδικόςSearchAny, "& _ 
                "[ΕπωνυμίαSearchAny] = @ΕπωνυμίαSearchAny, "& _ 
                "[ΜόνοΓιαΔιακίνησηΕιδών] = @ΜόνοΓιαΔιακίνησηΕιδών, "& _ 
                "[ΜόνοΤαΕίδηΤουΤιμοκαταλόγου] = @ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, "& _ 
                "[Υπεύθυνος] = @Υπεύθυνος, [ΕίδηΦασόνΕπικGUID] = @ΕίδηΦασόνΕπικGUID, "& _ 
                "[ΛογιστικήΟμάδαGUID] = @ΛογιστικήΟμάδαGUID, [Ίδιώτης] = @Ίδιώτης, "& _ 
                "[ΌριοΠόντων] = @ΌριοΠόντων WHERE (([id] = @Original_id));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SELECT id, Πόλη, ΚατηγορίαΦΠΑGUID, ΑΦΜ, ΤΚ, Κωδικός, Ανενεργός, ΔΟΥGUID, "& _ 
                "Επωνυμία, ΚατηγορίαGUID, WebSite, Τηλέφωνα, Τηλέφωνο, ΕναλΚωδικός, Fax, "& _ 
                "Διεύθυνση, Σχόλια, ΤρόποςΠληρωμήςGUID, Επάγγελμα, ΔΟΥ, Υπόλοιπο, ΠωλητήςID, "& _ 
                "Ποσοστό, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓενΛογΩςΠρομηθευτής, "& _ 
                "ΗμερομηνίαΜεταβολής, ΤιμοκατάλογοςΠωλGUID, ΤιμοκατάλογοςΑγοGUID, "& _ 
                "ΕξαιρείταιΚΕΠΥΟ, ΚινητόΤηλ, Ομάδα1, Νομός, email, ΕιδικόςΤιμοκατάλογος, "& _ 
                "ΟριοΠίστωσης, ΕλεγχοςΠλαφόν, ΣτοιχείαΤραπεζών, Αριθμός1, Αριθμός2, Αριθμός3, "& _ 
                "Αριθμός4, Αριθμός5, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Κείμενο5, "& _ 
                "Πίνακας1, Πίνακας2, Πίνακας3, Πίνακας4, Πίνακας5, Ημερομηνία1, Ημερομηνία2, "& _ 
                "Ημερομηνία3, Ημερομηνία4, Ημερομηνία5, Αριθμός6, Αριθμός7, Αριθμός8, Αριθμός9, "& _ 
                "Αριθμός10, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Πίνακας6, "& _ 
                "Πίνακας7, Πίνακας8, Πίνακας9, Πίνακας10, Ημερομηνία6, Ημερομηνία7, Ημερομηνία8, "& _ 
                "Ημερομηνία9, Ημερομηνία10, ΚεντρικόGUID, ΗμερομηνίαΑνοίγματος, "& _ 
                "ΓΓΠΣΑριθμόςΦοροκάρτας, ΚλειδίΕπικοινωνίαςGUID, Χώρα, "& _ 
                "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΟμάδαGUID, ΣυναλλΚατηγορίαGUID, "& _ 
                "ΣυναλλΥποκατηγορίαGUID, LastUpdate, Αριθμός11, Αριθμός12, Αριθμός13, "& _ 
                "Αριθμός14, Αριθμός15, Αριθμός16, Αριθμός17, Αριθμός18, Αριθμός19, "& _ 
                "ΕχειΚάρταΜέλους, ΚωδικόςSearchAny, ΕπωνυμίαSearchAny, ΜόνοΓιαΔιακίνησηΕιδών, "& _ 
                "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, Υπεύθυνος, ΕίδηΦασόνΕπικGUID, ΛογιστικήΟμάδαGUID, "& _ 
                "Ίδιώτης, ΌριοΠόντων FROM Συναλλασσόμενοι WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πόλη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πόλη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑΦΜ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑΦΜ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤΚ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤΚ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργός", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επωνυμία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επωνυμία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WebSite", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WebSite", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Τηλέφωνο", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Τηλέφωνο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fax", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fax", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Διεύθυνση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Διεύθυνση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχόλια", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχόλια", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤρόποςΠληρωμήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤρόποςΠληρωμήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Επάγγελμα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Επάγγελμα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔΟΥ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔΟΥ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπόλοιπο", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπόλοιπο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠωλητήςID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠωλητήςID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ποσοστό", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Ποσοστό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠελάτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογαριασμόςΓενΛογΩςΠρομηθευτής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΜεταβολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΜεταβολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΠωλGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΠωλGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμοκατάλογοςΑγοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤιμοκατάλογοςΑγοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕξαιρείταιΚΕΠΥΟ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚινητόΤηλ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚινητόΤηλ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ομάδα1", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ομάδα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Νομός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Νομός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@email", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "email", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδικόςΤιμοκατάλογος", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδικόςΤιμοκατάλογος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟριοΠίστωσης", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΟριοΠίστωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕλεγχοςΠλαφόν", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕλεγχοςΠλαφόν", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣτοιχείαΤραπεζών", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣτοιχείαΤραπεζών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός1", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός3", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός4", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός5", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία1", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία2", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία3", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία4", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία5", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός6", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός7", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός8", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός9", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός10", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πίνακας10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Πίνακας10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία6", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία7", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία8", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία9", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ημερομηνία10", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ημερομηνία10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚεντρικόGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚεντρικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΑνοίγματος", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΑνοίγματος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΓΓΠΣΑριθμόςΦοροκάρτας", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚλειδίΕπικοινωνίαςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Χώρα", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Χώρα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλΥποκατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλΥποκατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός11", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός12", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός13", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός14", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός15", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός16", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός16", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός17", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός17", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός18", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός18", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Αριθμός19", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Αριθμός19", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕχειΚάρταΜέλους", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕχειΚάρταΜέλους", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπωνυμίαSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕπωνυμίαSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΓιαΔιακίνησηΕιδών", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜόνοΤαΕίδηΤουΤιμοκαταλόγου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπεύθυνος", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Υπεύθυνος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΦασόνΕπικGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΦασόνΕπικGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ίδιώτης", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ίδιώτης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΌριοΠόντων", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΌριοΠόντων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
    End Class
    
End Namespace
