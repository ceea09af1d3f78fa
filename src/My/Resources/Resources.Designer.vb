Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Rock2edit.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Public ReadOnly Property E00() As String
            Get
                Return ResourceManager.GetString("E00", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E01() As String
            Get
                Return ResourceManager.GetString("E01", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E02() As String
            Get
                Return ResourceManager.GetString("E02", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E03() As String
            Get
                Return ResourceManager.GetString("E03", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E04() As String
            Get
                Return ResourceManager.GetString("E04", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E05() As String
            Get
                Return ResourceManager.GetString("E05", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E06() As String
            Get
                Return ResourceManager.GetString("E06", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E07() As String
            Get
                Return ResourceManager.GetString("E07", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E08() As String
            Get
                Return ResourceManager.GetString("E08", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E09() As String
            Get
                Return ResourceManager.GetString("E09", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E0A() As String
            Get
                Return ResourceManager.GetString("E0A", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E0B() As String
            Get
                Return ResourceManager.GetString("E0B", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E0C() As String
            Get
                Return ResourceManager.GetString("E0C", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E0D() As String
            Get
                Return ResourceManager.GetString("E0D", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E0E() As String
            Get
                Return ResourceManager.GetString("E0E", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E0F() As String
            Get
                Return ResourceManager.GetString("E0F", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E10() As String
            Get
                Return ResourceManager.GetString("E10", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E11() As String
            Get
                Return ResourceManager.GetString("E11", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E12() As String
            Get
                Return ResourceManager.GetString("E12", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E13() As String
            Get
                Return ResourceManager.GetString("E13", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E14() As String
            Get
                Return ResourceManager.GetString("E14", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E15() As String
            Get
                Return ResourceManager.GetString("E15", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E16() As String
            Get
                Return ResourceManager.GetString("E16", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E17() As String
            Get
                Return ResourceManager.GetString("E17", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E18() As String
            Get
                Return ResourceManager.GetString("E18", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E19() As String
            Get
                Return ResourceManager.GetString("E19", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E1A() As String
            Get
                Return ResourceManager.GetString("E1A", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E1B() As String
            Get
                Return ResourceManager.GetString("E1B", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E1C() As String
            Get
                Return ResourceManager.GetString("E1C", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E1D() As String
            Get
                Return ResourceManager.GetString("E1D", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E1E() As String
            Get
                Return ResourceManager.GetString("E1E", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E1F() As String
            Get
                Return ResourceManager.GetString("E1F", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E20() As String
            Get
                Return ResourceManager.GetString("E20", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E21() As String
            Get
                Return ResourceManager.GetString("E21", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E22() As String
            Get
                Return ResourceManager.GetString("E22", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E23() As String
            Get
                Return ResourceManager.GetString("E23", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E24() As String
            Get
                Return ResourceManager.GetString("E24", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E25() As String
            Get
                Return ResourceManager.GetString("E25", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property E26() As String
            Get
                Return ResourceManager.GetString("E26", resourceCulture)
            End Get
        End Property
        
        Public ReadOnly Property nes() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("nes", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Module
End Namespace
