Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly typed resource class for looking up the resources in Resources.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Rockman2_SpriteViewer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  The NES's 64 colours, three bytes (R, G, B) each.
        '''</summary>
        Friend ReadOnly Property nes() As Byte()
            Get
                Return CType(ResourceManager.GetObject("nes"), Byte())
            End Get
        End Property
    End Module
End Namespace
