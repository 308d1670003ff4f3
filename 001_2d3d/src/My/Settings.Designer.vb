Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.8.1.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\AxisVM13\")>  _
        Public Property StandardFolder() As String
            Get
                Return CType(Me("StandardFolder"),String)
            End Get
            Set
                Me("StandardFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.001")>  _
        Public Property CheckTolerance() As Double
            Get
                Return CType(Me("CheckTolerance"),Double)
            End Get
            Set
                Me("CheckTolerance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbTrue")>  _
        Public Property MergeLoadCases() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("MergeLoadCases"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("MergeLoadCases") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property MergeLayers() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("MergeLayers"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("MergeLayers") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbTrue")>  _
        Public Property IgnoreDesignCode() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("IgnoreDesignCode"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("IgnoreDesignCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property UserInteraction() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("UserInteraction"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("UserInteraction") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("aicpNoCustomParts")>  _
        Public Property CustomParts() As Global.AxisVM.EaxsImportCustomParts
            Get
                Return CType(Me("CustomParts"),Global.AxisVM.EaxsImportCustomParts)
            End Get
            Set
                Me("CustomParts") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DesignCode() As Integer
            Get
                Return CType(Me("DesignCode"),Integer)
            End Get
            Set
                Me("DesignCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("cssAll")>  _
        Public Property ColCrossSectionShape() As Global.AxisVM.ECrossSectionShape
            Get
                Return CType(Me("ColCrossSectionShape"),Global.AxisVM.ECrossSectionShape)
            End Get
            Set
                Me("ColCrossSectionShape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ColCrossSectionName() As String
            Get
                Return CType(Me("ColCrossSectionName"),String)
            End Get
            Set
                Me("ColCrossSectionName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ColMaterialName() As String
            Get
                Return CType(Me("ColMaterialName"),String)
            End Get
            Set
                Me("ColMaterialName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ndcSwiss_SIA26x")>  _
        Public Property ColMaterialDesignCode() As Global.AxisVM.ENationalDesignCode
            Get
                Return CType(Me("ColMaterialDesignCode"),Global.AxisVM.ENationalDesignCode)
            End Get
            Set
                Me("ColMaterialDesignCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property WallMaterialName() As String
            Get
                Return CType(Me("WallMaterialName"),String)
            End Get
            Set
                Me("WallMaterialName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ndcOther")>  _
        Public Property WallMaterialDesignCode() As Global.AxisVM.ENationalDesignCode
            Get
                Return CType(Me("WallMaterialDesignCode"),Global.AxisVM.ENationalDesignCode)
            End Get
            Set
                Me("WallMaterialDesignCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("150")>  _
        Public Property WallThickness() As Double
            Get
                Return CType(Me("WallThickness"),Double)
            End Get
            Set
                Me("WallThickness") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseStdWall() As Boolean
            Get
                Return CType(Me("UseStdWall"),Boolean)
            End Get
            Set
                Me("UseStdWall") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseStdCol() As Boolean
            Get
                Return CType(Me("UseStdCol"),Boolean)
            End Get
            Set
                Me("UseStdCol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property StdColGUz() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("StdColGUz"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("StdColGUz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property StdColGUy() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("StdColGUy"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("StdColGUy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property StdColGOz() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("StdColGOz"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("StdColGOz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property StdColGOy() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("StdColGOy"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("StdColGOy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property StdWGO() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("StdWGO"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("StdWGO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lbFalse")>  _
        Public Property StdWGU() As Global.AxisVM.ELongBoolean
            Get
                Return CType(Me("StdWGU"),Global.AxisVM.ELongBoolean)
            End Get
            Set
                Me("StdWGU") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As My.MySettings
            Get
                Return My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
