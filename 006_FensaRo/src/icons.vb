Imports System.IO

''' <summary>
''' Each icon comes as a pair: a base file and a variant whose name ends in 16. A property returns
''' Nothing when its file is absent, so callers must allow for a missing image.
''' </summary>
Public Class icons : Implements IDisposable
    ''' <summary>
    ''' The path is built from the application's own folder, not the current directory, so it does
    ''' not change when the working directory does.
    ''' </summary>
    Dim fnPath As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "icons")
    ''' <summary>
    ''' File names are fixed here. Renaming a file in the folder makes its property return Nothing
    ''' instead of failing.
    ''' </summary>
    Dim _fn00exit As String = Path.Combine(fnPath, "00exit.png")
    Dim _fn00exit16 As String = Path.Combine(fnPath, "00exit16.png")
    Dim _fn01add As String = Path.Combine(fnPath, "01add.png")
    Dim _fn01add16 As String = Path.Combine(fnPath, "01add16.png")
    Dim _fn02edit As String = Path.Combine(fnPath, "02edit.png")
    Dim _fn02edit16 As String = Path.Combine(fnPath, "02edit16.png")
    Dim _fn03delete As String = Path.Combine(fnPath, "03delete.png")
    Dim _fn03delete16 As String = Path.Combine(fnPath, "03delete16.png")
    Dim _fn04ok As String = Path.Combine(fnPath, "04ok.png")
    Dim _fn04ok16 As String = Path.Combine(fnPath, "04ok16.png")
    Dim _fn05print As String = Path.Combine(fnPath, "05print.png")
    Dim _fn05print16 As String = Path.Combine(fnPath, "05print16.png")
    Dim _fn06go As String = Path.Combine(fnPath, "06go.png")
    Dim _fn06go16 As String = Path.Combine(fnPath, "06go16.png")
    Dim _fn07refresh As String = Path.Combine(fnPath, "07refresh.png")
    Dim _fn07refresh16 As String = Path.Combine(fnPath, "07refresh16.png")
    Dim _fn08FilterClear As String = Path.Combine(fnPath, "08FilterClear.png")
    Dim _fn08FilterClear16 As String = Path.Combine(fnPath, "08FilterClear16.png")
    Dim _fn09connect As String = Path.Combine(fnPath, "09connectpng")
    Dim _fn09connect16 As String = Path.Combine(fnPath, "09connectpng16")
    Dim _fn10Contact As String = Path.Combine(fnPath, "10Contact.png")
    Dim _fn10Contact16 As String = Path.Combine(fnPath, "10Contact16.png")
    Dim _fn11Settings As String = Path.Combine(fnPath, "11Settings.png")
    Dim _fn11Settings16 As String = Path.Combine(fnPath, "11Settings16.png")
    Dim _fn12Statement As String = Path.Combine(fnPath, "12Statement.png")
    Dim _fn12Statement16 As String = Path.Combine(fnPath, "12Statement16.png")
    Dim _fn13barcode As String = Path.Combine(fnPath, "13barcode.png")
    Dim _fn13barcode16 As String = Path.Combine(fnPath, "13barcode16.png")
    Dim _fn14goods As String = Path.Combine(fnPath, "14goods.png")
    Dim _fn14goods16 As String = Path.Combine(fnPath, "14goods16.png")
    ''' <summary>
    ''' The files on disk are 15Open.png and 15Open16.png, even though the field and property names
    ''' say OpenFolder.
    ''' </summary>
    Dim _fn15OpenFolder As String = Path.Combine(fnPath, "15Open.png")
    Dim _fn15OpenFolder16 As String = Path.Combine(fnPath, "15Open16.png")
    Dim _fn16CloseFolder As String = Path.Combine(fnPath, "16CloseFolder.png")
    Dim _fn16CloseFolder16 As String = Path.Combine(fnPath, "16CloseFolder16.png")
    Dim _fnLOGO_PRIDEBEX As String = Path.Combine(fnPath, "LOGO_PRIDEBEX.png")

    ''' <summary>
    ''' Creating the folder up front means it always exists after construction. If creation fails,
    ''' for example for lack of write permission, the exception is thrown from New.
    ''' </summary>
    Sub New()
        If Directory.Exists(fnPath) = False Then
            Directory.CreateDirectory(fnPath)
        End If
    End Sub
    ''' <summary>
    ''' Every get reads the file again and returns a new Image, so the caller owns it and should
    ''' dispose it. Image.FromFile keeps the file locked until that Image is disposed. A file that
    ''' is missing at the moment of the check gives Nothing, and a file that is not a valid image
    ''' throws.
    ''' </summary>
    ReadOnly Property _LOGO_PRIDEBEX As System.Drawing.Image
        Get
            If File.Exists(_fnLOGO_PRIDEBEX) = True Then
                Return System.Drawing.Image.FromFile(_fnLOGO_PRIDEBEX)
            Else : Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same rule as the logo property: a fresh Image on each get, or Nothing when the file is
    ''' absent.
    ''' </summary>
    ReadOnly Property _exitImage As System.Drawing.Image
        Get
            If File.Exists(_fn00exit) = True Then
                Return System.Drawing.Image.FromFile(_fn00exit)
            Else : Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' The 16 variants follow the same rule, each reading only its own file, so one of a pair can
    ''' be present without the other.
    ''' </summary>
    ReadOnly Property _exitImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn00exit16) = True Then
                Return System.Drawing.Image.FromFile(_fn00exit16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _addImage As System.Drawing.Image
        Get
            If File.Exists(_fn01add) = True Then
                Return System.Drawing.Image.FromFile(_fn01add)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _addImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn01add16) = True Then
                Return System.Drawing.Image.FromFile(_fn01add16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _editImage As System.Drawing.Image
        Get
            If File.Exists(_fn02edit) = True Then
                Return System.Drawing.Image.FromFile(_fn02edit)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _editImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn02edit16) = True Then
                Return System.Drawing.Image.FromFile(_fn02edit16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _deleteImage As System.Drawing.Image
        Get
            If File.Exists(_fn03delete) = True Then
                Return System.Drawing.Image.FromFile(_fn03delete)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _deleteImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn03delete16) = True Then
                Return System.Drawing.Image.FromFile(_fn03delete16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _okImage As System.Drawing.Image
        Get
            If File.Exists(_fn04ok) = True Then
                Return System.Drawing.Image.FromFile(_fn04ok)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _okImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn04ok16) = True Then
                Return System.Drawing.Image.FromFile(_fn04ok16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _printImage As System.Drawing.Image
        Get
            If File.Exists(_fn05print) = True Then
                Return System.Drawing.Image.FromFile(_fn05print)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _printImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn05print16) = True Then
                Return System.Drawing.Image.FromFile(_fn05print16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _goImage As System.Drawing.Image
        Get
            If File.Exists(_fn06go) = True Then
                Return System.Drawing.Image.FromFile(_fn06go)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _goImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn06go16) = True Then
                Return System.Drawing.Image.FromFile(_fn06go16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _refreshImage As System.Drawing.Image
        Get
            If File.Exists(_fn07refresh) = True Then
                Return System.Drawing.Image.FromFile(_fn07refresh)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _refreshImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn07refresh16) = True Then
                Return System.Drawing.Image.FromFile(_fn07refresh16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _filterClearImage As System.Drawing.Image
        Get
            If File.Exists(_fn08FilterClear) = True Then
                Return System.Drawing.Image.FromFile(_fn08FilterClear)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _filterClearImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn08FilterClear16) = True Then
                Return System.Drawing.Image.FromFile(_fn08FilterClear16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _connectImage As System.Drawing.Image
        Get
            If File.Exists(_fn09connect) = True Then
                Return System.Drawing.Image.FromFile(_fn09connect)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _connectImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn09connect16) = True Then
                Return System.Drawing.Image.FromFile(_fn09connect16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _contactImage As System.Drawing.Image
        Get
            If File.Exists(_fn10Contact) = True Then
                Return System.Drawing.Image.FromFile(_fn10Contact)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _contactImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn10Contact16) = True Then
                Return System.Drawing.Image.FromFile(_fn10Contact16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _settingsImage As System.Drawing.Image
        Get
            If File.Exists(_fn11Settings) = True Then
                Return System.Drawing.Image.FromFile(_fn11Settings)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _settingsImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn11Settings16) = True Then
                Return System.Drawing.Image.FromFile(_fn11Settings16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _statementImage As System.Drawing.Image
        Get
            If File.Exists(_fn12Statement) = True Then
                Return System.Drawing.Image.FromFile(_fn12Statement)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _statementImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn12Statement16) = True Then
                Return System.Drawing.Image.FromFile(_fn12Statement16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _barcodeImage As System.Drawing.Image
        Get
            If File.Exists(_fn13barcode) = True Then
                Return System.Drawing.Image.FromFile(_fn13barcode)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _barcodeImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn13barcode16) = True Then
                Return System.Drawing.Image.FromFile(_fn13barcode16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _goodsImage As System.Drawing.Image
        Get
            If File.Exists(_fn14goods) = True Then
                Return System.Drawing.Image.FromFile(_fn14goods)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _goodsImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn14goods16) = True Then
                Return System.Drawing.Image.FromFile(_fn14goods16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _OpenFolderImage As System.Drawing.Image
        Get
            If File.Exists(_fn15OpenFolder) = True Then
                Return System.Drawing.Image.FromFile(_fn15OpenFolder)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _openFolderImage16 As System.Drawing.Image
        Get
            If File.Exists(_fn15OpenFolder16) = True Then
                Return System.Drawing.Image.FromFile(_fn15OpenFolder16)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _closeFolder As System.Drawing.Image
        Get
            If File.Exists(_fn16CloseFolder) = True Then
                Return System.Drawing.Image.FromFile(_fn16CloseFolder)
            Else : Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property _closeFolder16 As System.Drawing.Image
        Get
            If File.Exists(_fn16CloseFolder16) = True Then
                Return System.Drawing.Image.FromFile(_fn16CloseFolder16)
            Else : Return Nothing
            End If
        End Get
    End Property
#Region "IDisposable Support"
    ''' <summary>
    ''' Images handed out by the properties are not tracked, so Dispose releases none of them.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
