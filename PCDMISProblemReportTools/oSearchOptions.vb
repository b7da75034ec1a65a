''' <summary>
''' Holds nine independent Boolean flags, named for three kinds of lookup (recall alignment, probe
''' loading and subroutines) crossed with three choices: current directory, user directory, and
''' current directory first. Each property is a plain read/write wrapper over its own private field,
''' with no validation and no link between flags, so setting a ...First flag does not turn on either
''' directory flag. All flags start as False until a caller sets them. The class only stores these
''' choices, so any search order they describe must be applied by code that reads them.
''' </summary>
Public Class oSearchOptions
    Private _RecallAlignment_SearchesInCurrentDirectory As Boolean
    Private _RecallAlignment_SearchesInUserDirectory As Boolean
    Private _RecallAlignment_SearchesInCurrentDirectoryFirst As Boolean
    Private _LoadProbe_SearchesInCurrentDirectory As Boolean
    Private _LoadProbe_SearchesInUserDirectory As Boolean
    Private _LoadProbe_SearchesInCurrentDirectoryFirst As Boolean
    Private _Subroutine_SearchesInCurrentDirectory As Boolean
    Private _Subroutine_SearchesInUserDirectory As Boolean
    Private _Subroutine_SearchesInCurrentDirectoryFirst As Boolean

    Public Property RecallAlignment_SearchesInCurrentDirectory() As Boolean
        Get
            Return _RecallAlignment_SearchesInCurrentDirectory
        End Get
        Set(ByVal value As Boolean)
            _RecallAlignment_SearchesInCurrentDirectory = value
        End Set
    End Property

    Public Property RecallAlignment_SearchesInUserDirectory() As Boolean
        Get
            Return _RecallAlignment_SearchesInUserDirectory
        End Get
        Set(ByVal value As Boolean)
            _RecallAlignment_SearchesInUserDirectory = value
        End Set
    End Property

    Public Property RecallAlignment_SearchesInCurrentDirectoryFirst() As Boolean
        Get
            Return _RecallAlignment_SearchesInCurrentDirectoryFirst
        End Get
        Set(ByVal value As Boolean)
            _RecallAlignment_SearchesInCurrentDirectoryFirst = value
        End Set
    End Property

    Public Property LoadProbe_SearchesInCurrentDirectory() As Boolean
        Get
            Return _LoadProbe_SearchesInCurrentDirectory
        End Get
        Set(ByVal value As Boolean)
            _LoadProbe_SearchesInCurrentDirectory = value
        End Set
    End Property

    Public Property LoadProbe_SearchesInUserDirectory() As Boolean
        Get
            Return _LoadProbe_SearchesInUserDirectory
        End Get
        Set(ByVal value As Boolean)
            _LoadProbe_SearchesInUserDirectory = value
        End Set
    End Property

    Public Property LoadProbe_SearchesInCurrentDirectoryFirst() As Boolean
        Get
            Return _LoadProbe_SearchesInCurrentDirectoryFirst
        End Get
        Set(ByVal value As Boolean)
            _LoadProbe_SearchesInCurrentDirectoryFirst = value
        End Set
    End Property

    Public Property Subroutine_SearchesInCurrentDirectory() As Boolean
        Get
            Return _Subroutine_SearchesInCurrentDirectory
        End Get
        Set(ByVal value As Boolean)
            _Subroutine_SearchesInCurrentDirectory = value
        End Set
    End Property

    Public Property Subroutine_SearchesInUserDirectory() As Boolean
        Get
            Return _Subroutine_SearchesInUserDirectory
        End Get
        Set(ByVal value As Boolean)
            _Subroutine_SearchesInUserDirectory = value
        End Set
    End Property

    Public Property Subroutine_SearchesInCurrentDirectoryFirst() As Boolean
        Get
            Return _Subroutine_SearchesInCurrentDirectoryFirst
        End Get
        Set(ByVal value As Boolean)
            _Subroutine_SearchesInCurrentDirectoryFirst = value
        End Set
    End Property
End Class
