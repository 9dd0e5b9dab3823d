Option Strict Off
Option Explicit On

Namespace evteno2DataSetTableAdapters
    
    Partial Public Class ΣυναλλασσόμενοιTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.ObdeLix.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, Πόλη, ΚατηγορίαΦΠΑGUID, ΑΦΜ, ΤΚ, Κωδικός, Ανενεργός, ΔΟΥGUID, Επω"& _ 
                "νυμία, ΚατηγορίαGUID, WebSite, Τηλέφωνα, Τηλέφωνο, ΕναλΚωδικός, Fax, Διεύθυνση, Σ"& _ 
                "χόλια, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ΤρόποςΠληρωμήςGUID, Επ"& _ 
                "άγγελμα, ΔΟΥ, Υπόλοιπο, ΠωλητήςID, Ποσοστό, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓ"& _ 
                "ενΛογΩςΠρομηθευτής, ΗμερομηνίαΜεταβολής, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                        "& _ 
                " ΤιμοκατάλογοςΠωλGUID, ΤιμοκατάλογοςΑγοGUID, ΕξαιρείταιΚΕΠΥΟ, ΚινητόΤηλ, Ομάδα1, Νομός"& _ 
                ", email, ΕιδικόςΤιμοκατάλογος, ΟριοΠίστωσης, ΕλεγχοςΠλαφόν, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       ΣτοιχείαΤραπεζών, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, Αριθμός5, Κείμενο1, Κεί"& _ 
                "μενο2, Κείμενο3, Κείμενο4, Κείμενο5, Πίνακας1, Πίνακας2, Πίνακας3, Πίνακας4, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"      "& _ 
                "                   Πίνακας5, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Ημερομ"& _ 
                "ηνία5, Αριθμός6, Αριθμός7, Αριθμός8, Αριθμός9, Αριθμός10, Κείμενο6, Κείμενο7, Κείμ"& _ 
                "ενο8, Κείμενο9,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          Κείμενο10, Πίνακας6, Πίνακας7, Πίνακας8, Πίν"& _ 
                "ακας9, Πίνακας10, Ημερομηνία6, Ημερομηνία7, Ημερομηνία8, Ημερομηνία9, Ημερομηνία10,"& _ 
                " ΚεντρικόGUID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ΗμερομηνίαΑνοίγματος, ΓΓΠΣΑριθμόςΦοροκάρτας, ΚλειδίΕπικοινωνί"& _ 
                "αςGUID, Χώρα, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΟμάδαGUID, ΣυναλλΚατηγορίαGUID"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ΣυναλλΥποκατηγορίαGUID, LastUpdate, Αριθμός11, Αριθμό"& _ 
                "ς12, Αριθμός13, Αριθμός14, Αριθμός15, Αριθμός16, Αριθμός17, Αριθμός18, Αριθμός19, Ε"& _ 
                "χειΚάρταΜέλους, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ΚωδικόςSearchAny, ΕπωνυμίαSearchAny, Μ"& _ 
                "όνοΓιαΔιακίνησηΕιδών, ΜόνοΤαΕίδηΤουΤιμοκαταλόγου, Υπεύθυνος, ΕίδηΦασόνΕπικGUID, Λογι"& _ 
                "στικήΟμάδαGUID, Ίδιώτης, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ΌριοΠόντων"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM    "& _ 
                "        Συναλλασσόμενοι"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM Συναλλασσόμενοι"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (id = @id)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Fax, LastUpdate, WebSite, email, id, Ίδιώτης, ΌριοΠόντων, ΑΦΜ, Ανενεργός,"& _ 
                " Αριθμός1, Αριθμός10, Αριθμός11, Αριθμός12, Αριθμός13, Αριθμός14, Αριθμός15, Αριθμ"& _ 
                "ός16, Αριθμός17, Αριθμός18, Αριθμός19, Αριθμός2, Αριθμός3, Αριθμός4, Αριθμός5, Αρι"& _ 
                "θμός6, Αριθμός7, Αριθμός8, Αριθμός9, ΓΓΠΣΑριθμόςΦοροκάρτας, ΔΟΥ, ΔΟΥGUID, Διεύθυν"& _ 
                "ση, ΕίδηΦασόνΕπικGUID, ΕιδικόςΤιμοκατάλογος, ΕλεγχοςΠλαφόν, ΕναλΚωδικός, Εξαιρείτα"& _ 
                "ιΚΕΠΥΟ, Επάγγελμα, Επωνυμία, ΕπωνυμίαSearchAny, ΕχειΚάρταΜέλους, Ημερομηνία1, Ημερ"& _ 
                "ομηνία10, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Ημερομηνία5, Ημερομηνία6, Ημερομη"& _ 
                "νία7, Ημερομηνία8, Ημερομηνία9, ΗμερομηνίαΑνοίγματος, ΗμερομηνίαΜεταβολής, Κατηγο"& _ 
                "ρίαGUID, ΚατηγορίαΦΠΑGUID, Κείμενο1, Κείμενο10, Κείμενο2, Κείμενο3, Κείμενο4, Κείμε"& _ 
                "νο5, Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, ΚεντρικόGUID, ΚινητόΤηλ, ΚλειδίΕπικοι"& _ 
                "νωνίαςGUID, Κωδικός, ΚωδικόςSearchAny, ΛογαριασμόςΓενΛογΩςΠελάτης, ΛογαριασμόςΓενΛο"& _ 
                "γΩςΠρομηθευτής, ΛογιστικήΟμάδαGUID, ΜόνοΓιαΔιακίνησηΕιδών, ΜόνοΤαΕίδηΤουΤιμοκαταλ"& _ 
                "όγου, Νομός, Ομάδα1, ΟριοΠίστωσης, Πίνακας1, Πίνακας10, Πίνακας2, Πίνακας3, Πίνακας4"& _ 
                ", Πίνακας5, Πίνακας6, Πίνακας7, Πίνακας8, Πίνακας9, Ποσοστό, ΠωλητήςID, Πόλη, Στοιχεί"& _ 
                "αΤραπεζών, ΣυμμετέχειΣεΜηνιαίεςΚαταστάσεις, ΣυναλλΚατηγορίαGUID, ΣυναλλΟμάδαGUID, Σ"& _ 
                "υναλλΥποκατηγορίαGUID, Σχόλια, ΤΚ, Τηλέφωνα, Τηλέφωνο, ΤιμοκατάλογοςΑγοGUID, Τιμοκ"& _ 
                "ατάλογοςΠωλGUID, ΤρόποςΠληρωμήςGUID, Υπεύθυνος, Υπόλοιπο, Χώρα FROM Συναλλασσόμενοι"& _ 
                " WHERE (id = @id)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSet.ΣυναλλασσόμενοιDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As evteno2DataSet.ΣυναλλασσόμενοιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSet.ΣυναλλασσόμενοιDataTable = New evteno2DataSet.ΣυναλλασσόμενοιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_id(ByVal dataTable As evteno2DataSet.ΣυναλλασσόμενοιDataTable, ByVal id As System.Guid) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,System.Guid)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy_id(ByVal id As System.Guid) As evteno2DataSet.ΣυναλλασσόμενοιDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,System.Guid)
            Dim dataTable As evteno2DataSet.ΣυναλλασσόμενοιDataTable = New evteno2DataSet.ΣυναλλασσόμενοιDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSet.ΣυναλλασσόμενοιDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Συναλλασσόμενοι")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_id As System.Guid) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,System.Guid)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
