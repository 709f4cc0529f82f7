Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class English
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ReversMoveSettings.English", GetType(English).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property ButtonStart() As String
            Get
                Return ResourceManager.GetString("ButtonStart", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGCloseProgramm() As String
            Get
                Return ResourceManager.GetString("MSGCloseProgramm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGCloseReversFormat() As String
            Get
                Return ResourceManager.GetString("MSGCloseReversFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGExport() As String
            Get
                Return ResourceManager.GetString("MSGExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGFolderEst() As String
            Get
                Return ResourceManager.GetString("MSGFolderEst", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGImport() As String
            Get
                Return ResourceManager.GetString("MSGImport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGNetFolderExport() As String
            Get
                Return ResourceManager.GetString("MSGNetFolderExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NameForm() As String
            Get
                Return ResourceManager.GetString("NameForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioButtonExport() As String
            Get
                Return ResourceManager.GetString("RadioButtonExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioButtonImport() As String
            Get
                Return ResourceManager.GetString("RadioButtonImport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vers4() As String
            Get
                Return ResourceManager.GetString("Vers4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vers5() As String
            Get
                Return ResourceManager.GetString("Vers5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vers6() As String
            Get
                Return ResourceManager.GetString("Vers6", resourceCulture)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Russian
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ReversMoveSettings.Russian", GetType(Russian).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property ButtonStart() As String
            Get
                Return ResourceManager.GetString("ButtonStart", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGCloseProgramm() As String
            Get
                Return ResourceManager.GetString("MSGCloseProgramm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGCloseReversFormat() As String
            Get
                Return ResourceManager.GetString("MSGCloseReversFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGExport() As String
            Get
                Return ResourceManager.GetString("MSGExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGFolderEst() As String
            Get
                Return ResourceManager.GetString("MSGFolderEst", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGImport() As String
            Get
                Return ResourceManager.GetString("MSGImport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MSGNetFolderExport() As String
            Get
                Return ResourceManager.GetString("MSGNetFolderExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NameForm() As String
            Get
                Return ResourceManager.GetString("NameForm", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioButtonExport() As String
            Get
                Return ResourceManager.GetString("RadioButtonExport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RadioButtonImport() As String
            Get
                Return ResourceManager.GetString("RadioButtonImport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vers4() As String
            Get
                Return ResourceManager.GetString("Vers4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vers5() As String
            Get
                Return ResourceManager.GetString("Vers5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Vers6() As String
            Get
                Return ResourceManager.GetString("Vers6", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
