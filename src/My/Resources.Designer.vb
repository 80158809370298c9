Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("nozzz.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _on() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("on"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property off() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("off"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
