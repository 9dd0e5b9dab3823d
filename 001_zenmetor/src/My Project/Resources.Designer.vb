Option Strict On
Option Explicit On

Namespace My.Resources

    '<summary>
    '  A strongly-typed resource class, for looking up localized strings, etc.
    '</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("zenmetor.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property εισαγωγηΣτο_ΑΑΔΕ_SendInvoicesLogs() As String
            Get
                Return ResourceManager.GetString("εισαγωγηΣτο_ΑΑΔΕ_SendInvoicesLogs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property εισαγωγήΕιδώνΠαραστατικών() As String
            Get
                Return ResourceManager.GetString("εισαγωγήΕιδώνΠαραστατικών", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΕισαγωγηΤιμωνΣεΠινακαΜε2πεδια() As String
            Get
                Return ResourceManager.GetString("ΕισαγωγηΤιμωνΣεΠινακαΜε2πεδια", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ΕισαγωγηΤιμωνΣεΠινακαΜε3πεδια() As String
            Get
                Return ResourceManager.GetString("ΕισαγωγηΤιμωνΣεΠινακαΜε3πεδια", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property επελεξεΣωστοΤυποΧαρακτιρισμουΒασειΚωδΠαραστατικου_και_κωδΧαρακτηρισμου() As String
            Get
                Return ResourceManager.GetString("επελεξεΣωστοΤυποΧαρακτιρισμουΒασειΚωδΠαραστατικου_και_κωδΧαρακτηρισμου", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Θετικές() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Θετικές", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Μηδενικές() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Μηδενικές", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
