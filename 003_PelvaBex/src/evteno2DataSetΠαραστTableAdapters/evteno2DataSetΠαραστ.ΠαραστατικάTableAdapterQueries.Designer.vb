Namespace evteno2DataSetΠαραστTableAdapters
    
    Partial Public Class ΠαραστατικάTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.PelvaBex.My.MySettings.Default.evteno2ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(5) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, Αριθμός, ΣυναλλασσόμενοςGUID, ΗμερομηνίαΔημιουργίας, ΗμερομηνίαΠαραστατικού, ΗμερομηνίαΕναρξηςΑποστολής, ΔιεύθυνσηΠαράδοσηςGUID, ΔιεύθυνσηΠαράδοσης, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         Παρατήρηση, Παραστατικό, ΚωδικόςΠαραστατικούGUID, Εκτυπωμένο, Κλειδωμένο, Αριθμημένο, ΚατηγορίαΦΠΑGUID, ΤρόποςΠληρωμήςGUID, ΣκοπόςΔιακίνησης, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΗμερομηνίαΕξόφλησης, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, ΣεΕκκρεμότητα, ΠροσΜετασχ, ΕίναιΑκυρωμένο, ΑριθμόςΑκυρωτικού, ΗμερομηνίαΑκυρωτικού, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΑκυρωτικόΠαραστατικό, ΑξίαΚίνησηςΕιδών, ΑξίαΚίνησηςΧρηματ, ΑΠΧ_GUID, ΠωλητήςID, ΩραΑποστολής, ΑυτοκίνητοID, ΕιδικόΚείμενο1, ΕιδικόΚείμενο2, Αιτιολογία, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΚαθαρήΑξία, ΑξίαΦΠΑ, Κρατήσεις, Πληρωτέο, ΚρατήσειςGUID, Flag1, ΣΝGuid, Συναλ1ΑποστολέαςGUID, Συναλ2ΕντολέαςGUID, Συναλ3ΠαραλήπτηςGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         Συναλ1ΑποστολέαςΧρέωση, Συναλ2ΕντολέαςΧρέωση, Συναλ3ΠαραλήπτηςΧρέωση, Flag2, Αξία1, ΑυτοκίνητοΣυναλλGUID, Σχετικά, ΑριθμητήςΗμερολογίουGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΑριθμόςΗμερολογίου, ΠαραστατικόΗμερολογίου, ΗμερομηνίαΗμερολογίου, flag3, GuidForUpdate, LastUpdate, ΣυντΧρεώσηςΣυναλ, ΣυντΠίστωσηςΣυναλ, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΣυνδεδεμένοΠαραστGUID, Συναλ4ΤελικόςΑγοραστήςGUID, Κείμενο1, Κείμενο2, Κείμενο3, Κείμενο4, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, Αριθμός1, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         Αριθμός2, Αριθμός3, Αριθμός4, ΣυσκευασίαKόλα, ΣυσκευασίαΕίδος, ΣυσκευασίαΠεριεχόμενο, ΣυσκευασίαPicking, ΑΠΧ_GUID_Από, ΓΓΠΣΑριθμόςΦοροκάρτας, AA, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΑκυρωτικόGUID, Παραλαβών, Εκδότης, ΑρΚυκλΣυναλλ, ΣυνολικήΠοσότητα, ΕργουGUID, ΤιμοκατάλογοςGUID, Πόντοι" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "FROM            Παραστατικά"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        AA, Flag1, Flag2, GuidForUpdate, LastUpdate, flag3, id, ΑΠΧ_GUID, ΑΠΧ_GUID_Από, Αιτιολογία, ΑκυρωτικόGUID, ΑκυρωτικόΠαραστατικό, Αξία1, ΑξίαΚίνησηςΕιδών, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΑξίαΚίνησηςΧρηματ, ΑξίαΦΠΑ, ΑρΚυκλΣυναλλ, Αριθμημένο, ΑριθμητήςΗμερολογίουGUID, Αριθμός, Αριθμός1, Αριθμός2, Αριθμός3, Αριθμός4, ΑριθμόςΑκυρωτικού, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΑριθμόςΗμερολογίου, ΑυτοκίνητοID, ΑυτοκίνητοΣυναλλGUID, ΓΓΠΣΑριθμόςΦοροκάρτας, ΔιεύθυνσηΠαράδοσης, ΔιεύθυνσηΠαράδοσηςGUID, ΕίναιΑκυρωμένο, ΕιδικόΚείμενο1, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΕιδικόΚείμενο2, Εκδότης, Εκτυπωμένο, ΕργουGUID, Ημερομηνία1, Ημερομηνία2, Ημερομηνία3, Ημερομηνία4, ΗμερομηνίαΑκυρωτικού, ΗμερομηνίαΔημιουργίας, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΗμερομηνίαΕναρξηςΑποστολής, ΗμερομηνίαΕξόφλησης, ΗμερομηνίαΗμερολογίου, ΗμερομηνίαΠαραστατικού, ΚαθαρήΑξία, ΚατηγορίαΦΠΑGUID, Κείμενο1, Κείμενο2, Κείμενο3, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         Κείμενο4, Κλειδωμένο, Κρατήσεις, ΚρατήσειςGUID, ΚωδικόςΠαραστατικούGUID, Παραλαβών, Παραστατικό, ΠαραστατικόΗμερολογίου, Παρατήρηση, Πληρωτέο, ΠροσΜετασχ, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΠωλητήςID, Πόντοι, ΣΝGuid, ΣεΕκκρεμότητα, ΣκοπόςΔιακίνησης, Συναλ1ΑποστολέαςGUID, Συναλ1ΑποστολέαςΧρέωση, Συναλ2ΕντολέαςGUID, Συναλ2ΕντολέαςΧρέωση, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         Συναλ3ΠαραλήπτηςGUID, Συναλ3ΠαραλήπτηςΧρέωση, Συναλ4ΤελικόςΑγοραστήςGUID, ΣυναλλασσόμενοςGUID, ΣυνδεδεμένοΠαραστGUID, ΣυνολικήΠοσότητα, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΣυντΠίστωσηςΣυναλ, ΣυντΧρεώσηςΣυναλ, ΣυσκευασίαKόλα, ΣυσκευασίαPicking, ΣυσκευασίαΕίδος, ΣυσκευασίαΠεριεχόμενο, Σχετικά, ΣχετικήΕίσπραξηΠληρωμήΠαρGUID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΤιμοκατάλογοςGUID, ΤρόποςΠληρωμήςGUID, ΩραΑποστολής" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "FROM            Παραστατικά" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "WHERE        (id = @id)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        ΠαραστατικάΟμάδα.Περιγραφή AS ΟμάδαΠαραστατικών" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "FROM            Παραστατικά INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΠαραστατικάΠαράμετροι ON Παραστατικά.ΚωδικόςΠαραστατικούGUID = ΠαραστατικάΠαράμετροι.id INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΠαραστατικάΟμάδα ON ΠαραστατικάΠαράμετροι.ΟμάδαΠαραστατικώνGUID = ΠαραστατικάΟμάδα.id" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "WHERE        (Παραστατικά.id = @id)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT     SUM(" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                 (" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                   ISNULL(ΑξίαΚίνησηςΕιδών, 0) + ISNULL(ΑξίαΚίνησηςΧρηματ, 0)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                 ) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "              " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                * " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                 (" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                  ISNULL(ΣυντΧρεώσηςΣυναλ, 0) - ISNULL(ΣυντΠίστωσηςΣυναλ, 0)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                 )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "               ) AS Υπόλοιπο" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "FROM         Παραστατικά" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "WHERE     (ISNULL(ΕίναιΑκυρωμένο, 0) <> 1)  AND (ΣυναλλασσόμενοςGUID = @ΣυναλλασσόμενοςGUID)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΣυναλλασσόμενοςGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "ΣυναλλασσόμενοςGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "UPDATE       ΚινήσειςΕιδών" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "SET                Κείμενο4 = derivedtbl_1.Maxid, Ποσότητα = derivedtbl_1.ΣύνολοΠοσότητας" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "FROM            ΚινήσειςΕιδών INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                             (SELECT        ΚινήσειςΕιδών_2.ΕίδουςGUID, SUM(ΚινήσειςΕιδών_2.Ποσότητα) AS ΣύνολοΠοσότητας, kin2.Maxid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                               FROM            ΚινήσειςΕιδών AS ΚινήσειςΕιδών_2 INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                             (SELECT        MAX(CAST(id AS nvarchar(MAX))) AS Maxid, ΕίδουςGUID, ΠαραστατικόGUID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                               FROM            ΚινήσειςΕιδών AS ΚινήσειςΕιδών_1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                               GROUP BY ΕίδουςGUID, ΠαραστατικόGUID) AS kin2 ON kin2.ΕίδουςGUID = ΚινήσειςΕιδών_2.ΕίδουςGUID AND " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                         ΚινήσειςΕιδών_2.ΠαραστατικόGUID = kin2.ΠαραστατικόGUID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                               GROUP BY ΚινήσειςΕιδών_2.ΕίδουςGUID, kin2.Maxid) AS derivedtbl_1 ON ΚινήσειςΕιδών.ΕίδουςGUID = derivedtbl_1.ΕίδουςGUID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "WHERE        (ΚινήσειςΕιδών.ΠαραστατικόGUID = @idpar)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@idpar", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "ΠαραστατικόGUID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT        (CASE WHEN ISNULL(MAX(Παραστατικά.Αριθμός), 0) > ISNULL(MAX(Αριθμητές.Αριθμός), 0) THEN ISNULL(MAX(Παραστατικά.Αριθμός), 0) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ELSE ISNULL(MAX(Αριθμητές.Αριθμός), 0) END) + 1 AS ΜεγιστοςΑριθμός" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "FROM            ΠαραστατικάΠαράμετροι AS ΠαραστατικάΠαράμετροι_1 INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         Αριθμητές ON ΠαραστατικάΠαράμετροι_1.ΚωδικόςΑριθμητήGUID = Αριθμητές.id INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         ΠαραστατικάΠαράμετροι ON Αριθμητές.id = ΠαραστατικάΠαράμετροι.ΚωδικόςΑριθμητήGUID INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                         Παραστατικά AS Παραστατικά ON ΠαραστατικάΠαράμετροι.id = Παραστατικά.ΚωδικόςΠαραστατικούGUID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "WHERE        (ΠαραστατικάΠαράμετροι_1.id = @ΠαρΚωδGUID) AND (Παραστατικά.id <> @ΔιάφοροΤουΤρέχονIDΠαρ)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΠαρΚωδGUID", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ΔιάφοροΤουΤρέχονIDΠαρ", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evteno2DataSetΠαραστ.ΠαραστατικάDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As evteno2DataSetΠαραστ.ΠαραστατικάDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evteno2DataSetΠαραστ.ΠαραστατικάDataTable = New evteno2DataSetΠαραστ.ΠαραστατικάDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy_id(ByVal dataTable As evteno2DataSetΠαραστ.ΠαραστατικάDataTable, ByVal id As Global.System.Guid) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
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
        Public Overloads Overridable Function GetDataBy_id(ByVal id As Global.System.Guid) As evteno2DataSetΠαραστ.ΠαραστατικάDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,System.Guid)
            Dim dataTable As evteno2DataSetΠαραστ.ΠαραστατικάDataTable = New evteno2DataSetΠαραστ.ΠαραστατικάDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As evteno2DataSetΠαραστ.ΠαραστατικάDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As evteno2DataSetΠαραστ) As Integer
            Return Me.Adapter.Update(dataSet, "Παραστατικά")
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
        Public Overloads Overridable Function Delete(ByVal Original_id As Global.System.Guid) As Integer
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
