Namespace evteno2DataSetΠαραστTableAdapters
    
    Partial Public Class ΠαραστατικάΠαράμετροιΕπιρεάζουνTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)>  _
        Public Overloads Overridable Function Update( _
                    ByVal Ποσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal ΠαραστατικόGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Περιγραφή As String,  _
                    ByVal ΑποθήκηςΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΑγορώνΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΠίστωσηΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΠίστωσηΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΠωλήσεωνΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΧρέωσηΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΑποθήκηςΧρέωσηΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΑγορώνΤελικήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΠίστωση As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΠωλήσεωνΤελικήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΧρέωση As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΛοιπέςΠιστώσεις As Global.System.Nullable(Of Integer),  _
                    ByVal ΣυναλλασΛοιπέςΧρεώσεις As Global.System.Nullable(Of Integer),  _
                    ByVal ΕπιρεάζειΚτήσεις As Global.System.Nullable(Of Boolean),  _
                    ByVal ΕπιρεάζειΑναλώσεις As Global.System.Nullable(Of Boolean),  _
                    ByVal ΑφοράΕκπτωση As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_id As Global.System.Guid,  _
                    ByVal Original_Ποσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΠαραστατικόGUID As Global.System.Nullable(Of Global.System.Guid),  _
                    ByVal Original_Περιγραφή As String,  _
                    ByVal Original_ΑποθήκηςΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΑγορώνΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΠίστωσηΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΠίστωσηΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΠωλήσεωνΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΧρέωσηΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΑποθήκηςΧρέωσηΠοσότητα As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΑγορώνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΑγορώνΤελικήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΠίστωση As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΠωλήσεωνΤελικήΑξία As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΧρέωση As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΛοιπέςΠιστώσεις As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΣυναλλασΛοιπέςΧρεώσεις As Global.System.Nullable(Of Integer),  _
                    ByVal Original_ΕπιρεάζειΚτήσεις As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΕπιρεάζειΑναλώσεις As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_ΑφοράΕκπτωση As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Original_id, Ποσότητα, ΠαραστατικόGUID, Περιγραφή, ΑποθήκηςΑγορώνΚαθαρήΑξία, ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών, ΑποθήκηςΑγορώνΠοσότητα, ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών, ΑποθήκηςΚαθαρήΑξία, ΑποθήκηςΠίστωσηΑξία, ΑποθήκηςΠίστωσηΠοσότητα, ΑποθήκηςΠοσότητα, ΑποθήκηςΠωλήσεωνΚαθαρήΑξία, ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, ΑποθήκηςΠωλήσεωνΠοσότητα, ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών, ΑποθήκηςΧρέωσηΑξία, ΑποθήκηςΧρέωσηΠοσότητα, ΣυναλλασΑγορώνΚαθαρήΑξία, ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών, ΣυναλλασΑγορώνΤελικήΑξία, ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών, ΣυναλλασΠίστωση, ΣυναλλασΠωλήσεωνΚαθαρήΑξία, ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, ΣυναλλασΠωλήσεωνΤελικήΑξία, ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών, ΣυναλλασΧρέωση, ΣυναλλασΛοιπέςΠιστώσεις, ΣυναλλασΛοιπέςΧρεώσεις, ΕπιρεάζειΚτήσεις, ΕπιρεάζειΑναλώσεις, ΑφοράΕκπτωση, Original_id, Original_Ποσότητα, Original_ΠαραστατικόGUID, Original_Περιγραφή, Original_ΑποθήκηςΑγορώνΚαθαρήΑξία, Original_ΑποθήκηςΑγορώνΚαθαρήΑξίαΕπιστροφών, Original_ΑποθήκηςΑγορώνΠοσότητα, Original_ΑποθήκηςΑγορώνΠοσότηταΕπιστροφών, Original_ΑποθήκηςΚαθαρήΑξία, Original_ΑποθήκηςΠίστωσηΑξία, Original_ΑποθήκηςΠίστωσηΠοσότητα, Original_ΑποθήκηςΠοσότητα, Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξία, Original_ΑποθήκηςΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, Original_ΑποθήκηςΠωλήσεωνΠοσότητα, Original_ΑποθήκηςΠωλήσεωνΠοσότηταΕπιστροφών, Original_ΑποθήκηςΧρέωσηΑξία, Original_ΑποθήκηςΧρέωσηΠοσότητα, Original_ΣυναλλασΑγορώνΚαθαρήΑξία, Original_ΣυναλλασΑγορώνΚαθαρήΑξίαΕπιστροφών, Original_ΣυναλλασΑγορώνΤελικήΑξία, Original_ΣυναλλασΑγορώνΤελικήΑξίαΕπιστροφών, Original_ΣυναλλασΠίστωση, Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξία, Original_ΣυναλλασΠωλήσεωνΚαθαρήΑξίαΕπιστροφών, Original_ΣυναλλασΠωλήσεωνΤελικήΑξία, Original_ΣυναλλασΠωλήσεωνΤελικήΑξίαΕπιστροφών, Original_ΣυναλλασΧρέωση, Original_ΣυναλλασΛοιπέςΠιστώσεις, Original_ΣυναλλασΛοιπέςΧρεώσεις, Original_ΕπιρεάζειΚτήσεις, Original_ΕπιρεάζειΑναλώσεις, Original_ΑφοράΕκπτωση)
        End Function
    End Class
    
End Namespace
