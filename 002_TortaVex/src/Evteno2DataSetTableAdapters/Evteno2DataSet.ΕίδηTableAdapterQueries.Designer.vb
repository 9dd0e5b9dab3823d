Option Strict Off
Option Explicit On

Namespace Evteno2DataSetTableAdapters
    
    Partial Public Class ΕίδηTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.TortaVex.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, Κωδικός, Περιγραφή, ΕναλλακτικόςΚωδικός, ΚατηγορίαGUID, ΤιμήΠώλησηςΧ, Τι" & _
                "μήΠώλησηςΛ, Ανενεργό, ΜονάδαΜέτρησηςGUID, ΚλάσηΦΠΑGUID, Σχόλιο, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         ΤιμήΑγοράςΧρή" & _
                "στη, Μαρκάπ, ΕιδώνΧρωματολόγιοGUID, ΕιδώνΜεγεθολόγιοGUID, ΕχειΧρώμαΜέγεθος, ΟμάδαΔέντρου" & _
                "GUID, ΕιδώνΛογιστικήΟμάδαGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         ΕίδηΤμήμαΤαμειακήςGUID, ΈχειΠαρτίδε" & _
                "ς, ΕλάχιστηΠοσότητα, ΕπιθυμητήΠοσότητα, Υπόλοιπο, Φωτογραφία, Συντηθέμενο, Θέση, ΑλληΠεριγραφ" & _
                "ή, ΈχειΚρατήσεις, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         ΠοσοστόΚρατήσεων, ΗμερομηνίαΜεταβολής, ΕιδώνΟμάδα1, ΕιδώνΟμάδα2, ΕιδώνΟμά" & _
                "δα3, ΕιδώνΟμάδα4, ΕιδώνΟμάδα5, ΕιδώνΟμάδα6, LastUpdate, ΤελευταίαΤιμήΚτήσης, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         " & _
                "Εγγυοδοσία, MarkUpShop, ΔημοσίευσηShop, ΤιμήΧShop, Βάρος, Μήκος, Πλάτος, Υψος, ΜεγάληΠερι" & _
                "γραφή, Real1, Real2, Real3, Real4, bit1, bit2, bit3, bit4, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      " & _
                "   ΗμερομηνίαΕνημέρωσης, ΣυνδεδεμένοςΛογαριασμός, ΕίναιΕγγυοδοσία, ΣυνδεδεμένοςΛογα" & _
                "ριασμόςGUID, ΠεριγραφήΞενη, Integer1, Integer2, Integer3, Integer4, AA, Κείμενο1, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                     " & _
                "    Κείμενο2, Κείμενο3, Κείμενο4, ΚωδικόςSearchAny, ΠεριγραφήSearchAny, Κείμενο5, Κείμ" & _
                "ενο6, Κείμενο7, Κείμενο8, Κείμενο9, Κείμενο10, Κείμενο11, Κείμενο12, Κείμενο13, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Κ" & _
                "είμενο14, Κείμενο15, Κείμενο16, Κείμενο17, Κείμενο18, Κείμενο19, Κείμενο20, ΚωδικόςSea" & _
                "rchAnyΕναλλΚωδ, ΤελΗμΑλλαγήςΤιμήςΠώλησης, ΚαθαρόΒάροςΚιβωτίου, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         ΜικτόΒάρ" & _
                "οςΚιβωτίου, ΠοσότηταΑνάΚιβώτιο, Κείμενο21, Κείμενο22, Κείμενο23, Κείμενο24, Κείμενο25," & _
                " Κείμενο26, Κείμενο27, Κείμενο28, Κείμενο29, Κείμενο30, Κείμενο31, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Κ" & _
                "είμενο32, Κείμενο33, Κείμενο34, Κείμενο35, Κείμενο36, Κείμενο37, Κείμενο38, Κείμενο39" & _
                ", Κείμενο40" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            Είδη"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM Είδη"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (id = @id)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT AA, Integer1, Integer2, Integer3, Integer4, LastUpdate, MarkUpShop, Real1, R"& _ 
                "eal2, Real3, Real4, bit1, bit2, bit3, bit4, id, ΈχειΚρατήσεις, ΈχειΠαρτίδες, Αλλ"& _ 
                "ηΠεριγραφή, Ανενεργό, Βάρος, ΔημοσίευσηShop, ΕίδηΤμήμαΤαμειακήςGUID, ΕίναιΕγγυο"& _ 
                "δοσία, Εγγυοδοσία, ΕιδώνΛογιστικήΟμάδαGUID, ΕιδώνΜεγεθολόγιοGUID, ΕιδώνΟμάδα1,"& _ 
                " ΕιδώνΟμάδα2, ΕιδώνΟμάδα3, ΕιδώνΟμάδα4, ΕιδώνΟμάδα5, ΕιδώνΟμάδα6, ΕιδώνΧρωματολ"& _ 
                "όγιοGUID, ΕλάχιστηΠοσότητα, ΕναλλακτικόςΚωδικός, ΕπιθυμητήΠοσότητα, ΕχειΧρώμα"& _ 
                "Μέγεθος, ΗμερομηνίαΕνημέρωσης, ΗμερομηνίαΜεταβολής, Θέση, ΚαθαρόΒάροςΚιβωτίου,"& _ 
                " ΚατηγορίαGUID, Κείμενο1, Κείμενο10, Κείμενο11, Κείμενο12, Κείμενο13, Κείμενο14, "& _ 
                "Κείμενο15, Κείμενο16, Κείμενο17, Κείμενο18, Κείμενο19, Κείμενο2, Κείμενο20, Κείμε"& _ 
                "νο21, Κείμενο22, Κείμενο23, Κείμενο24, Κείμενο25, Κείμενο26, Κείμενο27, Κείμενο28"& _ 
                ", Κείμενο29, Κείμενο3, Κείμενο30, Κείμενο31, Κείμενο32, Κείμενο33, Κείμενο34, Κείμ"& _ 
                "ενο35, Κείμενο36, Κείμενο37, Κείμενο38, Κείμενο39, Κείμενο4, Κείμενο40, Κείμενο5, "& _ 
                "Κείμενο6, Κείμενο7, Κείμενο8, Κείμενο9, ΚλάσηΦΠΑGUID, Κωδικός, ΚωδικόςSearchAny,"& _ 
                " ΚωδικόςSearchAnyΕναλλΚωδ, Μήκος, Μαρκάπ, ΜεγάληΠερι"& _ 
                "γραφή, ΜικτόΒάροςΚιβωτίου, ΜονάδαΜέτρησηςGUID, ΟμάδαΔέντρουGUID, Περιγραφή, ΠεριγραφήSear"& _ 
                "chAny, ΠεριγραφήΞενη, Πλάτος, ΠοσοστόΚρατήσεων, ΠοσότηταΑνάΚιβώτιο, Συνδεδεμέν"& _ 
                "οςΛογαριασμός, ΣυνδεδεμένοςΛογα"& _ 
                "ριασμόςGUID, Συντηθέμενο, Σχόλιο, ΤελΗ"& _ 
                "μΑλλαγήςΤιμήςΠώλησης, ΤελευταίαΤιμήΚτήσης, ΤιμήΑγοράςΧρήστη, ΤιμήΠώλησηςΛ, Τιμ"& _ 
                "ήΠώλησηςΧ, ΤιμήΧShop, Υπόλοιπο, Υψος, Φωτογραφία FROM Είδη WHERE (id = @id)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT     COUNT(ΕίδουςGUID) AS Expr1"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         ΚινήσειςΕιδών"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"where (ΕίδουςGUID = @Εί"& _ 
                "δουςGUID)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΕίδουςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "ΕίδουςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As Evteno2DataSet.ΕίδηDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As Evteno2DataSet.ΕίδηDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Evteno2DataSet.ΕίδηDataTable = New Evteno2DataSet.ΕίδηDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_id(ByVal dataTable As Evteno2DataSet.ΕίδηDataTable, ByVal id As System.Guid) As Integer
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
        Public Overloads Overridable Function GetDataBy_id(ByVal id As System.Guid) As Evteno2DataSet.ΕίδηDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,System.Guid)
            Dim dataTable As Evteno2DataSet.ΕίδηDataTable = New Evteno2DataSet.ΕίδηDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As Evteno2DataSet.ΕίδηDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As Evteno2DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Είδη")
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
