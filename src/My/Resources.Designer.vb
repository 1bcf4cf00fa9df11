Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up the program's resources.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Dranodex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  The About box's logo.
        '''</summary>
        Friend ReadOnly Property dranodex() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dranodex"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  The main list's pairs, one "term - translation" a line, shown in the lower pane.
        '''</summary>
        Friend ReadOnly Property WordStore() As String
            Get
                Return ResourceManager.GetString("WordStore")
            End Get
        End Property
    End Module
End Namespace
