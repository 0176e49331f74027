Option Strict On
Option Explicit On


Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Batch_Converter.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property help_Intro() As String
            Get
                Return ResourceManager.GetString("help_Intro")
            End Get
        End Property

        Friend ReadOnly Property help_AddImages() As String
            Get
                Return ResourceManager.GetString("help_AddImages")
            End Get
        End Property

        Friend ReadOnly Property help_Format() As String
            Get
                Return ResourceManager.GetString("help_Format")
            End Get
        End Property

        Friend ReadOnly Property help_FX() As String
            Get
                Return ResourceManager.GetString("help_FX")
            End Get
        End Property

        Friend ReadOnly Property help_Text() As String
            Get
                Return ResourceManager.GetString("help_Text")
            End Get
        End Property

        Friend ReadOnly Property help_Convert() As String
            Get
                Return ResourceManager.GetString("help_Convert")
            End Get
        End Property

        Friend ReadOnly Property help_Notes() As String
            Get
                Return ResourceManager.GetString("help_Notes")
            End Get
        End Property
    End Module
End Namespace
