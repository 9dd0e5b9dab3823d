Option Strict Off
Option Explicit On

Namespace Evteno2DataSetTableAdapters
    
    Partial Public Class ΕίδηTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Είδη"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("Κωδικός", "Κωδικός")
            tableMapping.ColumnMappings.Add("Περιγραφή", "Περιγραφή")
            tableMapping.ColumnMappings.Add("ΕναλλακτικόςΚωδικός", "ΕναλλακτικόςΚωδικός")
            tableMapping.ColumnMappings.Add("ΚατηγορίαGUID", "ΚατηγορίαGUID")
            tableMapping.ColumnMappings.Add("ΤιμήΠώλησηςΧ", "ΤιμήΠώλησηςΧ")
            tableMapping.ColumnMappings.Add("ΤιμήΠώλησηςΛ", "ΤιμήΠώλησηςΛ")
            tableMapping.ColumnMappings.Add("Ανενεργό", "Ανενεργό")
            tableMapping.ColumnMappings.Add("ΜονάδαΜέτρησηςGUID", "ΜονάδαΜέτρησηςGUID")
            tableMapping.ColumnMappings.Add("ΚλάσηΦΠΑGUID", "ΚλάσηΦΠΑGUID")
            tableMapping.ColumnMappings.Add("Σχόλιο", "Σχόλιο")
            tableMapping.ColumnMappings.Add("ΤιμήΑγοράςΧρήστη", "ΤιμήΑγοράςΧρήστη")
            tableMapping.ColumnMappings.Add("Μαρκάπ", "Μαρκάπ")
            tableMapping.ColumnMappings.Add("ΕιδώνΧρωματολόγιοGUID", "ΕιδώνΧρωματολόγιοGUID")
            tableMapping.ColumnMappings.Add("ΕιδώνΜεγεθολόγιοGUID", "ΕιδώνΜεγεθολόγιοGUID")
            tableMapping.ColumnMappings.Add("ΕχειΧρώμαΜέγεθος", "ΕχειΧρώμαΜέγεθος")
            tableMapping.ColumnMappings.Add("ΟμάδαΔέντρουGUID", "ΟμάδαΔέντρουGUID")
            tableMapping.ColumnMappings.Add("ΕιδώνΛογιστικήΟμάδαGUID", "ΕιδώνΛογιστικήΟμάδαGUID")
            tableMapping.ColumnMappings.Add("ΕίδηΤμήμαΤαμειακήςGUID", "ΕίδηΤμήμαΤαμειακήςGUID")
            tableMapping.ColumnMappings.Add("ΈχειΠαρτίδες", "ΈχειΠαρτίδες")
            tableMapping.ColumnMappings.Add("ΕλάχιστηΠοσότητα", "ΕλάχιστηΠοσότητα")
            tableMapping.ColumnMappings.Add("ΕπιθυμητήΠοσότητα", "ΕπιθυμητήΠοσότητα")
            tableMapping.ColumnMappings.Add("Υπόλοιπο", "Υπόλοιπο")
            tableMapping.ColumnMappings.Add("Φωτογραφία", "Φωτογραφία")
            tableMapping.ColumnMappings.Add("Συντηθέμενο", "Συντηθέμενο")
            tableMapping.ColumnMappings.Add("Θέση", "Θέση")
            tableMapping.ColumnMappings.Add("ΑλληΠεριγραφή", "ΑλληΠεριγραφή")
            tableMapping.ColumnMappings.Add("ΈχειΚρατήσεις", "ΈχειΚρατήσεις")
            tableMapping.ColumnMappings.Add("ΠοσοστόΚρατήσεων", "ΠοσοστόΚρατήσεων")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΜεταβολής", "ΗμερομηνίαΜεταβολής")
            tableMapping.ColumnMappings.Add("ΕιδώνΟμάδα1", "ΕιδώνΟμάδα1")
            tableMapping.ColumnMappings.Add("ΕιδώνΟμάδα2", "ΕιδώνΟμάδα2")
            tableMapping.ColumnMappings.Add("ΕιδώνΟμάδα3", "ΕιδώνΟμάδα3")
            tableMapping.ColumnMappings.Add("ΕιδώνΟμάδα4", "ΕιδώνΟμάδα4")
            tableMapping.ColumnMappings.Add("ΕιδώνΟμάδα5", "ΕιδώνΟμάδα5")
            tableMapping.ColumnMappings.Add("ΕιδώνΟμάδα6", "ΕιδώνΟμάδα6")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("ΤελευταίαΤιμήΚτήσης", "ΤελευταίαΤιμήΚτήσης")
            tableMapping.ColumnMappings.Add("Εγγυοδοσία", "Εγγυοδοσία")
            tableMapping.ColumnMappings.Add("MarkUpShop", "MarkUpShop")
            tableMapping.ColumnMappings.Add("ΔημοσίευσηShop", "ΔημοσίευσηShop")
            tableMapping.ColumnMappings.Add("ΤιμήΧShop", "ΤιμήΧShop")
            tableMapping.ColumnMappings.Add("Βάρος", "Βάρος")
            tableMapping.ColumnMappings.Add("Μήκος", "Μήκος")
            tableMapping.ColumnMappings.Add("Πλάτος", "Πλάτος")
            tableMapping.ColumnMappings.Add("Υψος", "Υψος")
            tableMapping.ColumnMappings.Add("ΜεγάληΠεριγραφή", "ΜεγάληΠεριγραφή")
            tableMapping.ColumnMappings.Add("Real1", "Real1")
            tableMapping.ColumnMappings.Add("Real2", "Real2")
            tableMapping.ColumnMappings.Add("Real3", "Real3")
            tableMapping.ColumnMappings.Add("Real4", "Real4")
            tableMapping.ColumnMappings.Add("bit1", "bit1")
            tableMapping.ColumnMappings.Add("bit2", "bit2")
            tableMapping.ColumnMappings.Add("bit3", "bit3")
            tableMapping.ColumnMappings.Add("bit4", "bit4")
            tableMapping.ColumnMappings.Add("ΗμερομηνίαΕνημέρωσης", "ΗμερομηνίαΕνημέρωσης")
            tableMapping.ColumnMappings.Add("ΣυνδεδεμένοςΛογαριασμός", "ΣυνδεδεμένοςΛογαριασμός")
            tableMapping.ColumnMappings.Add("ΕίναιΕγγυοδοσία", "ΕίναιΕγγυοδοσία")
            tableMapping.ColumnMappings.Add("ΣυνδεδεμένοςΛογαριασμόςGUID", "ΣυνδεδεμένοςΛογαριασμόςGUID")
            tableMapping.ColumnMappings.Add("ΠεριγραφήΞενη", "ΠεριγραφήΞενη")
            tableMapping.ColumnMappings.Add("Integer1", "Integer1")
            tableMapping.ColumnMappings.Add("Integer2", "Integer2")
            tableMapping.ColumnMappings.Add("Integer3", "Integer3")
            tableMapping.ColumnMappings.Add("Integer4", "Integer4")
            tableMapping.ColumnMappings.Add("AA", "AA")
            tableMapping.ColumnMappings.Add("Κείμενο1", "Κείμενο1")
            tableMapping.ColumnMappings.Add("Κείμενο2", "Κείμενο2")
            tableMapping.ColumnMappings.Add("Κείμενο3", "Κείμενο3")
            tableMapping.ColumnMappings.Add("Κείμενο4", "Κείμενο4")
            tableMapping.ColumnMappings.Add("ΚωδικόςSearchAny", "ΚωδικόςSearchAny")
            tableMapping.ColumnMappings.Add("ΠεριγραφήSearchAny", "ΠεριγραφήSearchAny")
            tableMapping.ColumnMappings.Add("Κείμενο5", "Κείμενο5")
            tableMapping.ColumnMappings.Add("Κείμενο6", "Κείμενο6")
            tableMapping.ColumnMappings.Add("Κείμενο7", "Κείμενο7")
            tableMapping.ColumnMappings.Add("Κείμενο8", "Κείμενο8")
            tableMapping.ColumnMappings.Add("Κείμενο9", "Κείμενο9")
            tableMapping.ColumnMappings.Add("Κείμενο10", "Κείμενο10")
            tableMapping.ColumnMappings.Add("Κείμενο11", "Κείμενο11")
            tableMapping.ColumnMappings.Add("Κείμενο12", "Κείμενο12")
            tableMapping.ColumnMappings.Add("Κείμενο13", "Κείμενο13")
            tableMapping.ColumnMappings.Add("Κείμενο14", "Κείμενο14")
            tableMapping.ColumnMappings.Add("Κείμενο15", "Κείμενο15")
            tableMapping.ColumnMappings.Add("Κείμενο16", "Κείμενο16")
            tableMapping.ColumnMappings.Add("Κείμενο17", "Κείμενο17")
            tableMapping.ColumnMappings.Add("Κείμενο18", "Κείμενο18")
            tableMapping.ColumnMappings.Add("Κείμενο19", "Κείμενο19")
            tableMapping.ColumnMappings.Add("Κείμενο20", "Κείμενο20")
            tableMapping.ColumnMappings.Add("ΚωδικόςSearchAnyΕναλλΚωδ", "ΚωδικόςSearchAnyΕναλλΚωδ")
            tableMapping.ColumnMappings.Add("ΤελΗμΑλλαγήςΤιμήςΠώλησης", "ΤελΗμΑλλαγήςΤιμήςΠώλησης")
            tableMapping.ColumnMappings.Add("ΚαθαρόΒάροςΚιβωτίου", "ΚαθαρόΒάροςΚιβωτίου")
            tableMapping.ColumnMappings.Add("ΜικτόΒάροςΚιβωτίου", "ΜικτόΒάροςΚιβωτίου")
            tableMapping.ColumnMappings.Add("ΠοσότηταΑνάΚιβώτιο", "ΠοσότηταΑνάΚιβώτιο")
            tableMapping.ColumnMappings.Add("Κείμενο21", "Κείμενο21")
            tableMapping.ColumnMappings.Add("Κείμενο22", "Κείμενο22")
            tableMapping.ColumnMappings.Add("Κείμενο23", "Κείμενο23")
            tableMapping.ColumnMappings.Add("Κείμενο24", "Κείμενο24")
            tableMapping.ColumnMappings.Add("Κείμενο25", "Κείμενο25")
            tableMapping.ColumnMappings.Add("Κείμενο26", "Κείμενο26")
            tableMapping.ColumnMappings.Add("Κείμενο27", "Κείμενο27")
            tableMapping.ColumnMappings.Add("Κείμενο28", "Κείμενο28")
            tableMapping.ColumnMappings.Add("Κείμενο29", "Κείμενο29")
            tableMapping.ColumnMappings.Add("Κείμενο30", "Κείμενο30")
            tableMapping.ColumnMappings.Add("Κείμενο31", "Κείμενο31")
            tableMapping.ColumnMappings.Add("Κείμενο32", "Κείμενο32")
            tableMapping.ColumnMappings.Add("Κείμενο33", "Κείμενο33")
            tableMapping.ColumnMappings.Add("Κείμενο34", "Κείμενο34")
            tableMapping.ColumnMappings.Add("Κείμενο35", "Κείμενο35")
            tableMapping.ColumnMappings.Add("Κείμενο36", "Κείμενο36")
            tableMapping.ColumnMappings.Add("Κείμενο37", "Κείμενο37")
            tableMapping.ColumnMappings.Add("Κείμενο38", "Κείμενο38")
            tableMapping.ColumnMappings.Add("Κείμενο39", "Κείμενο39")
            tableMapping.ColumnMappings.Add("Κείμενο40", "Κείμενο40")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Είδη] WHERE (([id] = @Original_id))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Είδη] ([id], [Κωδικός], [Περιγραφή], [ΕναλλακτικόςΚωδικός], [ΚατηγορίαGUID], "& _ 
                "[ΤιμήΠώλησηςΧ], [ΤιμήΠώλησηςΛ], [Ανενεργό], [ΜονάδαΜέτρησηςGUID], [ΚλάσηΦΠΑGUID], [Σχόλιο], "& _ 
                "[ΤιμήΑγοράςΧρήστη], [Μαρκάπ], [ΕιδώνΧρωματολόγιοGUID], [ΕιδώνΜεγεθολόγιοGUID], [ΕχειΧρώμαΜέγεθος], "& _ 
                "[ΟμάδαΔέντρουGUID], [ΕιδώνΛογιστικήΟμάδαGUID], [ΕίδηΤμήμαΤαμειακήςGUID], [ΈχειΠαρτίδες], "& _ 
                "[ΕλάχιστηΠοσότητα], [ΕπιθυμητήΠοσότητα], [Υπόλοιπο], [Φωτογραφία], [Συντηθέμενο], [Θέση], "& _ 
                "[ΑλληΠεριγραφή], [ΈχειΚρατήσεις], [ΠοσοστόΚρατήσεων], [ΗμερομηνίαΜεταβολής], [ΕιδώνΟμάδα1], "& _ 
                "[ΕιδώνΟμάδα2], [ΕιδώνΟμάδα3], [ΕιδώνΟμάδα4], [ΕιδώνΟμάδα5], [ΕιδώνΟμάδα6], [LastUpdate], "& _ 
                "[ΤελευταίαΤιμήΚτήσης], [Εγγυοδοσία], [MarkUpShop], [ΔημοσίευσηShop], [ΤιμήΧShop], [Βάρος], "& _ 
                "[Μήκος], [Πλάτος], [Υψος], [ΜεγάληΠεριγραφή], [Real1], [Real2], [Real3], [Real4], [bit1], "& _ 
                "[bit2], [bit3], [bit4], [ΗμερομηνίαΕνημέρωσης], [ΣυνδεδεμένοςΛογαριασμός], [ΕίναιΕγγυοδοσία], "& _ 
                "[ΣυνδεδεμένοςΛογαριασμόςGUID], [ΠεριγραφήΞενη], [Integer1], [Integer2], [Integer3], [Integer4], "& _ 
                "[Κείμενο1], [Κείμενο2], [Κείμενο3], [Κείμενο4], [ΚωδικόςSearchAny], [ΠεριγραφήSearchAny], "& _ 
                "[Κείμενο5], [Κείμενο6], [Κείμενο7], [Κείμενο8], [Κείμενο9], [Κείμενο10], [Κείμενο11], [Κείμενο12], "& _ 
                "[Κείμενο13], [Κείμενο14], [Κείμενο15], [Κείμενο16], [Κείμενο17], [Κείμενο18], [Κείμενο19], [Κείμενο20], "& _ 
                "[ΚωδικόςSearchAnyΕναλλΚωδ], [ΤελΗμΑλλαγήςΤιμήςΠώλησης], [ΚαθαρόΒάροςΚιβωτίου], [ΜικτόΒάροςΚιβωτίου], "& _ 
                "[ΠοσότηταΑνάΚιβώτιο], [Κείμενο21], [Κείμενο22], [Κείμενο23], [Κείμενο24], [Κείμενο25], [Κείμενο26], "& _ 
                "[Κείμενο27], [Κείμενο28], [Κείμενο29], [Κείμενο30], [Κείμενο31], [Κείμενο32], [Κείμενο33], [Κείμενο34], "& _ 
                "[Κείμενο35], [Κείμενο36], [Κείμενο37], [Κείμενο38], [Κείμενο39], [Κείμενο40]) VALUES (@id, @Κωδικός, "& _ 
                "@Περιγραφή, @ΕναλλακτικόςΚωδικός, @ΚατηγορίαGUID, @ΤιμήΠώλησηςΧ, @ΤιμήΠώλησηςΛ, @Ανενεργό, "& _ 
                "@ΜονάδαΜέτρησηςGUID, @ΚλάσηΦΠΑGUID, @Σχόλιο, @ΤιμήΑγοράςΧρήστη, @Μαρκάπ, @ΕιδώνΧρωματολόγιοGUID, "& _ 
                "@ΕιδώνΜεγεθολόγιοGUID, @ΕχειΧρώμαΜέγεθος, @ΟμάδαΔέντρουGUID, @ΕιδώνΛογιστικήΟμάδαGUID, "& _ 
                "@ΕίδηΤμήμαΤαμειακήςGUID, @ΈχειΠαρτίδες, @ΕλάχιστηΠοσότητα, @ΕπιθυμητήΠοσότητα, @Υπόλοιπο, "& _ 
                "@Φωτογραφία, @Συντηθέμενο, @Θέση, @ΑλληΠεριγραφή, @ΈχειΚρατήσεις, @ΠοσοστόΚρατήσεων, "& _ 
                "@ΗμερομηνίαΜεταβολής, @ΕιδώνΟμάδα1, @ΕιδώνΟμάδα2, @ΕιδώνΟμάδα3, @ΕιδώνΟμάδα4, @ΕιδώνΟμάδα5, "& _ 
                "@ΕιδώνΟμάδα6, @LastUpdate, @ΤελευταίαΤιμήΚτήσης, @Εγγυοδοσία, @MarkUpShop, @ΔημοσίευσηShop, "& _ 
                "@ΤιμήΧShop, @Βάρος, @Μήκος, @Πλάτος, @Υψος, @ΜεγάληΠεριγραφή, @Real1, @Real2, @Real3, @Real4, "& _ 
                "@bit1, @bit2, @bit3, @bit4, @ΗμερομηνίαΕνημέρωσης, @ΣυνδεδεμένοςΛογαριασμός, @ΕίναιΕγγυοδοσία, "& _ 
                "@ΣυνδεδεμένοςΛογαριασμόςGUID, @ΠεριγραφήΞενη, @Integer1, @Integer2, @Integer3, @Integer4, "& _ 
                "@Κείμενο1, @Κείμενο2, @Κείμενο3, @Κείμενο4, @ΚωδικόςSearchAny, @ΠεριγραφήSearchAny, @Κείμενο5, "& _ 
                "@Κείμενο6, @Κείμενο7, @Κείμενο8, @Κείμενο9, @Κείμενο10, @Κείμενο11, @Κείμενο12, @Κείμενο13, "& _ 
                "@Κείμενο14, @Κείμενο15, @Κείμενο16, @Κείμενο17, @Κείμενο18, @Κείμενο19, @Κείμενο20, "& _ 
                "@ΚωδικόςSearchAnyΕναλλΚωδ, @ΤελΗμΑλλαγήςΤιμήςΠώλησης, @ΚαθαρόΒάροςΚιβωτίου, @ΜικτόΒάροςΚιβωτίου, "& _ 
                "@ΠοσότηταΑνάΚιβώτιο, @Κείμενο21, @Κείμενο22, @Κείμενο23, @Κείμενο24, @Κείμενο25, @Κείμενο26, "& _ 
                "@Κείμενο27, @Κείμενο28, @Κείμενο29, @Κείμενο30, @Κείμενο31, @Κείμενο32, @Κείμενο33, @Κείμενο34, "& _ 
                "@Κείμενο35, @Κείμενο36, @Κείμενο37, @Κείμενο38, @Κείμενο39, @Κείμενο40);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, Κωδικός, Περιγραφή, "& _ 
                "ΕναλλακτικόςΚωδικός, ΚατηγορίαGUID, ΤιμήΠώλησηςΧ, ΤιμήΠώλησηςΛ, Ανενεργό, ΜονάδαΜέτρησηςGUID, "& _ 
                "ΚλάσηΦΠΑGUID, Σχόλιο, ΤιμήΑγοράςΧρήστη, Μαρκάπ, ΕιδώνΧρωματολόγιοGUID, ΕιδώνΜεγεθολόγιοGUID, "& _ 
                "ΕχειΧρώμαΜέγεθος, ΟμάδαΔέντρουGUID, ΕιδώνΛογιστικήΟμάδαGUID, ΕίδηΤμήμαΤαμειακήςGUID, ΈχειΠαρτίδες, "& _ 
                "ΕλάχιστηΠοσότητα, ΕπιθυμητήΠοσότητα, Υπόλοιπο, Φωτογραφία, Συντηθέμενο, Θέση, ΑλληΠεριγραφή, "& _ 
                "ΈχειΚρατήσεις, ΠοσοστόΚρατήσεων, ΗμερομηνίαΜεταβολής, ΕιδώνΟμάδα1, ΕιδώνΟμάδα2, ΕιδώνΟμάδα3, "& _ 
                "ΕιδώνΟμάδα4, ΕιδώνΟμάδα5, ΕιδώνΟμάδα6, LastUpdate, ΤελευταίαΤιμήΚτήσης, Εγγυοδοσία, MarkUpShop, "& _ 
                "ΔημοσίευσηShop, ΤιμήΧShop, Βάρος, Μήκος, Πλάτος, Υψος, ΜεγάληΠεριγραφή, Real1, Real2, Real3, Real4, "& _ 
                "bit1, bit2, bit3, bit4, ΗμερομηνίαΕνημέρωσης, ΣυνδεδεμένοςΛογαριασμός, ΕίναιΕγγυοδοσία, "& _ 
                "ΣυνδεδεμένοςΛογαριασμόςGUID, ΠεριγραφήΞενη, Integer1, Integer2, Integer3, Integer4, AA, Κείμενο1, "& _ 
                "Κείμενο2, Κείμενο3, Κείμενο4, ΚωδικόςSearchAny, ΠεριγραφήSearchAny, Κείμενο5, Κείμενο6, Κείμενο7, "& _ 
                "Κείμενο8, Κείμενο9, Κείμενο10, Κείμενο11, Κείμενο12, Κείμενο13, Κείμενο14, Κείμενο15, Κείμενο16, "& _ 
                "Κείμενο17, Κείμενο18, Κείμενο19, Κείμενο20, ΚωδικόςSearchAnyΕναλλΚωδ, ΤελΗμΑλλαγήςΤιμήςΠώλησης, "& _ 
                "ΚαθαρόΒάροςΚιβωτίου, ΜικτόΒάροςΚιβωτίου, ΠοσότηταΑνάΚιβώτιο, Κείμενο21, Κείμενο22, Κείμενο23, "& _ 
                "Κείμενο24, Κείμενο25, Κείμενο26, Κείμενο27, Κείμενο28, Κείμενο29, Κείμενο30, Κείμενο31, Κείμενο32, "& _ 
                "Κείμενο33, Κείμενο34, Κείμενο35, Κείμενο36, Κείμενο37, Κείμενο38, Κείμενο39, Κείμενο40 FROM Είδη "& _ 
                "WHERE (id = @id)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλλακτικόςΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλλακτικόςΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΠώλησηςΧ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΠώλησηςΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΠώλησηςΛ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΠώλησηςΛ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜονάδαΜέτρησηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜονάδαΜέτρησηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚλάσηΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚλάσηΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχόλιο", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχόλιο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΑγοράςΧρήστη", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΑγοράςΧρήστη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Μαρκάπ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Μαρκάπ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΧρωματολόγιοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΧρωματολόγιοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΜεγεθολόγιοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΜεγεθολόγιοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕχειΧρώμαΜέγεθος", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕχειΧρώμαΜέγεθος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟμάδαΔέντρουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΔέντρουGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΤμήμαΤαμειακήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΤμήμαΤαμειακήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΈχειΠαρτίδες", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΈχειΠαρτίδες", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕλάχιστηΠοσότητα", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΕλάχιστηΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιθυμητήΠοσότητα", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΕπιθυμητήΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπόλοιπο", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Υπόλοιπο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Φωτογραφία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Φωτογραφία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συντηθέμενο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συντηθέμενο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Θέση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Θέση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑλληΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑλληΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΈχειΚρατήσεις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΈχειΚρατήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠοσοστόΚρατήσεων", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΠοσοστόΚρατήσεων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΜεταβολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΜεταβολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα1", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα2", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα3", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα4", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα5", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα6", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤελευταίαΤιμήΚτήσης", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤελευταίαΤιμήΚτήσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εγγυοδοσία", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εγγυοδοσία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MarkUpShop", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "MarkUpShop", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔημοσίευσηShop", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔημοσίευσηShop", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΧShop", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΧShop", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Βάρος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Βάρος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Μήκος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Μήκος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πλάτος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Πλάτος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υψος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Υψος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜεγάληΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜεγάληΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real1", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real2", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real3", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real4", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit4", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕνημέρωσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕνημέρωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοςΛογαριασμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοςΛογαριασμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίναιΕγγυοδοσία", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίναιΕγγυοδοσία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοςΛογαριασμόςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοςΛογαριασμόςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΞενη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΞενη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer4", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο11", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο12", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο13", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο14", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο15", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο16", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο16", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο17", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο17", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο18", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο18", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο19", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο19", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο20", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο20", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAnyΕναλλΚωδ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAnyΕναλλΚωδ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤελΗμΑλλαγήςΤιμήςΠώλησης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤελΗμΑλλαγήςΤιμήςΠώλησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚαθαρόΒάροςΚιβωτίου", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΚαθαρόΒάροςΚιβωτίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜικτόΒάροςΚιβωτίου", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΜικτόΒάροςΚιβωτίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠοσότηταΑνάΚιβώτιο", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΠοσότηταΑνάΚιβώτιο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο21", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο21", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο22", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο22", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο23", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο23", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο24", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο24", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο25", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο25", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο26", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο26", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο27", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο27", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο28", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο28", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο29", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο29", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο30", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο30", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο31", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο31", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο32", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο32", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο33", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο33", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο34", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο34", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο35", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο35", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο36", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο36", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο37", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο37", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο38", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο38", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο39", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο39", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο40", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο40", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Είδη] SET [id] = @id, [Κωδικός] = @Κωδικός, [Περιγραφή] = @Περιγραφή, "& _ 
                "[ΕναλλακτικόςΚωδικός] = @ΕναλλακτικόςΚωδικός, [ΚατηγορίαGUID] = @ΚατηγορίαGUID, "& _ 
                "[ΤιμήΠώλησηςΧ] = @ΤιμήΠώλησηςΧ, [ΤιμήΠώλησηςΛ] = @ΤιμήΠώλησηςΛ, [Ανενεργό] = @Ανενεργό, "& _ 
                "[ΜονάδαΜέτρησηςGUID] = @ΜονάδαΜέτρησηςGUID, [ΚλάσηΦΠΑGUID] = @ΚλάσηΦΠΑGUID, [Σχόλιο] = @Σχόλιο, "& _ 
                "[ΤιμήΑγοράςΧρήστη] = @ΤιμήΑγοράςΧρήστη, [Μαρκάπ] = @Μαρκάπ, "& _ 
                "[ΕιδώνΧρωματολόγιοGUID] = @ΕιδώνΧρωματολόγιοGUID, [ΕιδώνΜεγεθολόγιοGUID] = @ΕιδώνΜεγεθολόγιοGUID, "& _ 
                "[ΕχειΧρώμαΜέγεθος] = @ΕχειΧρώμαΜέγεθος, [ΟμάδαΔέντρουGUID] = @ΟμάδαΔέντρουGUID, "& _ 
                "[ΕιδώνΛογιστικήΟμάδαGUID] = @ΕιδώνΛογιστικήΟμάδαGUID, [ΕίδηΤμήμαΤαμειακήςGUID] = @ΕίδηΤμήμαΤαμειακήςGUID, "& _ 
                "[ΈχειΠαρτίδες] = @ΈχειΠαρτίδες, [ΕλάχιστηΠοσότητα] = @ΕλάχιστηΠοσότητα, "& _ 
                "[ΕπιθυμητήΠοσότητα] = @ΕπιθυμητήΠοσότητα, [Υπόλοιπο] = @Υπόλοιπο, [Φωτογραφία] = @Φωτογραφία, "& _ 
                "[Συντηθέμενο] = @Συντηθέμενο, [Θέση] = @Θέση, [ΑλληΠεριγραφή] = @ΑλληΠεριγραφή, "& _ 
                "[ΈχειΚρατήσεις] = @ΈχειΚρατήσεις, [ΠοσοστόΚρατήσεων] = @ΠοσοστόΚρατήσεων, "& _ 
                "[ΗμερομηνίαΜεταβολής] = @ΗμερομηνίαΜεταβολής, [ΕιδώνΟμάδα1] = @ΕιδώνΟμάδα1, [ΕιδώνΟμάδα2] = @ΕιδώνΟμάδα2, "& _ 
                "[ΕιδώνΟμάδα3] = @ΕιδώνΟμάδα3, [ΕιδώνΟμάδα4] = @ΕιδώνΟμάδα4, [ΕιδώνΟμάδα5] = @ΕιδώνΟμάδα5, "& _ 
                "[ΕιδώνΟμάδα6] = @ΕιδώνΟμάδα6, [LastUpdate] = @LastUpdate, [ΤελευταίαΤιμήΚτήσης] = @ΤελευταίαΤιμήΚτήσης, "& _ 
                "[Εγγυοδοσία] = @Εγγυοδοσία, [MarkUpShop] = @MarkUpShop, [ΔημοσίευσηShop] = @ΔημοσίευσηShop, "& _ 
                "[ΤιμήΧShop] = @ΤιμήΧShop, [Βάρος] = @Βάρος, [Μήκος] = @Μήκος, [Πλάτος] = @Πλάτος, [Υψος] = @Υψος, "& _ 
                "[ΜεγάληΠεριγραφή] = @ΜεγάληΠεριγραφή, [Real1] = @Real1, [Real2] = @Real2, [Real3] = @Real3, "& _ 
                "[Real4] = @Real4, [bit1] = @bit1, [bit2] = @bit2, [bit3] = @bit3, [bit4] = @bit4, "& _ 
                "[ΗμερομηνίαΕνημέρωσης] = @ΗμερομηνίαΕνημέρωσης, [ΣυνδεδεμένοςΛογαριασμός] = @ΣυνδεδεμένοςΛογαριασμός, "& _ 
                "[ΕίναιΕγγυοδοσία] = @ΕίναιΕγγυοδοσία, [ΣυνδεδεμένοςΛογαριασμόςGUID] = @ΣυνδεδεμένοςΛογαριασμόςGUID, "& _ 
                "[ΠεριγραφήΞενη] = @ΠεριγραφήΞενη, [Integer1] = @Integer1, [Integer2] = @Integer2, "& _ 
                "[Integer3] = @Integer3, [Integer4] = @Integer4, [Κείμενο1] = @Κείμενο1, [Κείμενο2] = @Κείμενο2, "& _ 
                "[Κείμενο3] = @Κείμενο3, [Κείμενο4] = @Κείμενο4, [ΚωδικόςSearchAny] = @ΚωδικόςSearchAny, "& _ 
                "[ΠεριγραφήSearchAny] = @ΠεριγραφήSearchAny, [Κείμενο5] = @Κείμενο5, [Κείμενο6] = @Κείμενο6, "& _ 
                "[Κείμενο7] = @Κείμενο7, [Κείμενο8] = @Κείμενο8, [Κείμενο9] = @Κείμενο9, [Κείμενο10] = @Κείμενο10, "& _ 
                "[Κείμενο11] = @Κείμενο11, [Κείμενο12] = @Κείμενο12, [Κείμενο13] = @Κείμενο13, [Κείμενο14] = @Κείμενο14, "& _ 
                "[Κείμενο15] = @Κείμενο15, [Κείμενο16] = @Κείμενο16, [Κείμενο17] = @Κείμενο17, [Κείμενο18] = @Κείμενο18, "& _ 
                "[Κείμενο19] = @Κείμενο19, [Κείμενο20] = @Κείμενο20, [ΚωδικόςSearchAnyΕναλλΚωδ] = @ΚωδικόςSearchAnyΕναλλΚωδ, "& _ 
                "[ΤελΗμΑλλαγήςΤιμήςΠώλησης] = @ΤελΗμΑλλαγήςΤιμήςΠώλησης, [ΚαθαρόΒάροςΚιβωτίου] = @ΚαθαρόΒάροςΚιβωτίου, "& _ 
                "[ΜικτόΒάροςΚιβωτίου] = @ΜικτόΒάροςΚιβωτίου, [ΠοσότηταΑνάΚιβώτιο] = @ΠοσότηταΑνάΚιβώτιο, "& _ 
                "[Κείμενο21] = @Κείμενο21, [Κείμενο22] = @Κείμενο22, [Κείμενο23] = @Κείμενο23, [Κείμενο24] = @Κείμενο24, "& _ 
                "[Κείμενο25] = @Κείμενο25, [Κείμενο26] = @Κείμενο26, [Κείμενο27] = @Κείμενο27, [Κείμενο28] = @Κείμενο28, "& _ 
                "[Κείμενο29] = @Κείμενο29, [Κείμενο30] = @Κείμενο30, [Κείμενο31] = @Κείμενο31, [Κείμενο32] = @Κείμενο32, "& _ 
                "[Κείμενο33] = @Κείμενο33, [Κείμενο34] = @Κείμενο34, [Κείμενο35] = @Κείμενο35, [Κείμενο36] = @Κείμενο36, "& _ 
                "[Κείμενο37] = @Κείμενο37, [Κείμενο38] = @Κείμενο38, [Κείμενο39] = @Κείμενο39, [Κείμενο40] = @Κείμενο40 "& _ 
                "WHERE (([id] = @Original_id));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, Κωδικός, Περιγραφή, "& _ 
                "ΕναλλακτικόςΚωδικός, ΚατηγορίαGUID, ΤιμήΠώλησηςΧ, ΤιμήΠώλησηςΛ, Ανενεργό, ΜονάδαΜέτρησηςGUID, "& _ 
                "ΚλάσηΦΠΑGUID, Σχόλιο, ΤιμήΑγοράςΧρήστη, Μαρκάπ, ΕιδώνΧρωματολόγιοGUID, ΕιδώνΜεγεθολόγιοGUID, "& _ 
                "ΕχειΧρώμαΜέγεθος, ΟμάδαΔέντρουGUID, ΕιδώνΛογιστικήΟμάδαGUID, ΕίδηΤμήμαΤαμειακήςGUID, ΈχειΠαρτίδες, "& _ 
                "ΕλάχιστηΠοσότητα, ΕπιθυμητήΠοσότητα, Υπόλοιπο, Φωτογραφία, Συντηθέμενο, Θέση, ΑλληΠεριγραφή, "& _ 
                "ΈχειΚρατήσεις, ΠοσοστόΚρατήσεων, ΗμερομηνίαΜεταβολής, ΕιδώνΟμάδα1, ΕιδώνΟμάδα2, ΕιδώνΟμάδα3, "& _ 
                "ΕιδώνΟμάδα4, ΕιδώνΟμάδα5, ΕιδώνΟμάδα6, LastUpdate, ΤελευταίαΤιμήΚτήσης, Εγγυοδοσία, MarkUpShop, "& _ 
                "ΔημοσίευσηShop, ΤιμήΧShop, Βάρος, Μήκος, Πλάτος, Υψος, ΜεγάληΠεριγραφή, Real1, Real2, Real3, Real4, "& _ 
                "bit1, bit2, bit3, bit4, ΗμερομηνίαΕνημέρωσης, ΣυνδεδεμένοςΛογαριασμός, ΕίναιΕγγυοδοσία, "& _ 
                "ΣυνδεδεμένοςΛογαριασμόςGUID, ΠεριγραφήΞενη, Integer1, Integer2, Integer3, Integer4, AA, Κείμενο1, "& _ 
                "Κείμενο2, Κείμενο3, Κείμενο4, ΚωδικόςSearchAny, ΠεριγραφήSearchAny, Κείμενο5, Κείμενο6, Κείμενο7, "& _ 
                "Κείμενο8, Κείμενο9, Κείμενο10, Κείμενο11, Κείμενο12, Κείμενο13, Κείμενο14, Κείμενο15, Κείμενο16, "& _ 
                "Κείμενο17, Κείμενο18, Κείμενο19, Κείμενο20, ΚωδικόςSearchAnyΕναλλΚωδ, ΤελΗμΑλλαγήςΤιμήςΠώλησης, "& _ 
                "ΚαθαρόΒάροςΚιβωτίου, ΜικτόΒάροςΚιβωτίου, ΠοσότηταΑνάΚιβώτιο, Κείμενο21, Κείμενο22, Κείμενο23, "& _ 
                "Κείμενο24, Κείμενο25, Κείμενο26, Κείμενο27, Κείμενο28, Κείμενο29, Κείμενο30, Κείμενο31, Κείμενο32, "& _ 
                "Κείμενο33, Κείμενο34, Κείμενο35, Κείμενο36, Κείμενο37, Κείμενο38, Κείμενο39, Κείμενο40 FROM Είδη "& _ 
                "WHERE (id = @id)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Περιγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Περιγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕναλλακτικόςΚωδικός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕναλλακτικόςΚωδικός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚατηγορίαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚατηγορίαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΠώλησηςΧ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΠώλησηςΧ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΠώλησηςΛ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΠώλησηςΛ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ανενεργό", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ανενεργό", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜονάδαΜέτρησηςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜονάδαΜέτρησηςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚλάσηΦΠΑGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚλάσηΦΠΑGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Σχόλιο", Global.System.Data.SqlDbType.Text, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Σχόλιο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΑγοράςΧρήστη", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΑγοράςΧρήστη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Μαρκάπ", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Μαρκάπ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΧρωματολόγιοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΧρωματολόγιοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΜεγεθολόγιοGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΜεγεθολόγιοGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕχειΧρώμαΜέγεθος", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕχειΧρώμαΜέγεθος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΟμάδαΔέντρουGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΟμάδαΔέντρουGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΛογιστικήΟμάδαGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδηΤμήμαΤαμειακήςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδηΤμήμαΤαμειακήςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΈχειΠαρτίδες", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΈχειΠαρτίδες", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕλάχιστηΠοσότητα", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΕλάχιστηΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕπιθυμητήΠοσότητα", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΕπιθυμητήΠοσότητα", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υπόλοιπο", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Υπόλοιπο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Φωτογραφία", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Φωτογραφία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Συντηθέμενο", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Συντηθέμενο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Θέση", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Θέση", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΑλληΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΑλληΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΈχειΚρατήσεις", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΈχειΚρατήσεις", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠοσοστόΚρατήσεων", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΠοσοστόΚρατήσεων", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΜεταβολής", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΜεταβολής", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα1", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα2", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα3", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα4", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα5", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕιδώνΟμάδα6", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕιδώνΟμάδα6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastUpdate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastUpdate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤελευταίαΤιμήΚτήσης", Global.System.Data.SqlDbType.Real, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤελευταίαΤιμήΚτήσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Εγγυοδοσία", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Εγγυοδοσία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MarkUpShop", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "MarkUpShop", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔημοσίευσηShop", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΔημοσίευσηShop", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤιμήΧShop", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "ΤιμήΧShop", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Βάρος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Βάρος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Μήκος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Μήκος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Πλάτος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Πλάτος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Υψος", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Υψος", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜεγάληΠεριγραφή", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΜεγάληΠεριγραφή", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real1", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real2", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real3", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Real4", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 30, 6, "Real4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@bit4", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "bit4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΗμερομηνίαΕνημέρωσης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΗμερομηνίαΕνημέρωσης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοςΛογαριασμός", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοςΛογαριασμός", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίναιΕγγυοδοσία", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίναιΕγγυοδοσία", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυνδεδεμένοςΛογαριασμόςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυνδεδεμένοςΛογαριασμόςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήΞενη", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήΞενη", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer1", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer3", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Integer4", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Integer4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠεριγραφήSearchAny", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠεριγραφήSearchAny", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο6", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο7", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο8", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο9", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο10", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο11", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο12", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο13", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο14", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο15", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο16", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο16", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο17", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο17", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο18", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο18", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο19", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο19", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο20", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο20", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚωδικόςSearchAnyΕναλλΚωδ", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΚωδικόςSearchAnyΕναλλΚωδ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΤελΗμΑλλαγήςΤιμήςΠώλησης", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ΤελΗμΑλλαγήςΤιμήςΠώλησης", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΚαθαρόΒάροςΚιβωτίου", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΚαθαρόΒάροςΚιβωτίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΜικτόΒάροςΚιβωτίου", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΜικτόΒάροςΚιβωτίου", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠοσότηταΑνάΚιβώτιο", Global.System.Data.SqlDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, 18, 6, "ΠοσότηταΑνάΚιβώτιο", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο21", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο21", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο22", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο22", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο23", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο23", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο24", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο24", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο25", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο25", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο26", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο26", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο27", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο27", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο28", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο28", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο29", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο29", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο30", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο30", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο31", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο31", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο32", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο32", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο33", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο33", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο34", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο34", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο35", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο35", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο36", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο36", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο37", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο37", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο38", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο38", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο39", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο39", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Κείμενο40", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Κείμενο40", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
    End Class
    
End Namespace
