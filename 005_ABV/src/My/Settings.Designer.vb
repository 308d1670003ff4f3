Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("24")>  _
        Public Property TbxDiameterOther() As String
            Get
                Return CType(Me("TbxDiameterOther"),String)
            End Get
            Set
                Me("TbxDiameterOther") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CbxRebarType() As Integer
            Get
                Return CType(Me("CbxRebarType"),Integer)
            End Get
            Set
                Me("CbxRebarType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cbSameChecked() As Boolean
            Get
                Return CType(Me("cbSameChecked"),Boolean)
            End Get
            Set
                Me("cbSameChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cbDifferentXYChecked() As Boolean
            Get
                Return CType(Me("cbDifferentXYChecked"),Boolean)
            End Get
            Set
                Me("cbDifferentXYChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cbDifferentTopBottomChecked() As Boolean
            Get
                Return CType(Me("cbDifferentTopBottomChecked"),Boolean)
            End Get
            Set
                Me("cbDifferentTopBottomChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cbDifferentforEachLayerChecked() As Boolean
            Get
                Return CType(Me("cbDifferentforEachLayerChecked"),Boolean)
            End Get
            Set
                Me("cbDifferentforEachLayerChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property cbNoBaseChecked() As Boolean
            Get
                Return CType(Me("cbNoBaseChecked"),Boolean)
            End Get
            Set
                Me("cbNoBaseChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cbBaseAdditionalChecked() As Boolean
            Get
                Return CType(Me("cbBaseAdditionalChecked"),Boolean)
            End Get
            Set
                Me("cbBaseAdditionalChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dall() As Decimal
            Get
                Return CType(Me("Dall"),Decimal)
            End Get
            Set
                Me("Dall") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sall() As Decimal
            Get
                Return CType(Me("Sall"),Decimal)
            End Get
            Set
                Me("Sall") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dx() As Decimal
            Get
                Return CType(Me("Dx"),Decimal)
            End Get
            Set
                Me("Dx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sx() As Decimal
            Get
                Return CType(Me("Sx"),Decimal)
            End Get
            Set
                Me("Sx") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dy() As Decimal
            Get
                Return CType(Me("Dy"),Decimal)
            End Get
            Set
                Me("Dy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sy() As Decimal
            Get
                Return CType(Me("Sy"),Decimal)
            End Get
            Set
                Me("Sy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dtop() As Decimal
            Get
                Return CType(Me("Dtop"),Decimal)
            End Get
            Set
                Me("Dtop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property S_top() As Decimal
            Get
                Return CType(Me("S_top"),Decimal)
            End Get
            Set
                Me("S_top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dbottom() As Decimal
            Get
                Return CType(Me("Dbottom"),Decimal)
            End Get
            Set
                Me("Dbottom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sbottom() As Decimal
            Get
                Return CType(Me("Sbottom"),Decimal)
            End Get
            Set
                Me("Sbottom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dxtop() As Decimal
            Get
                Return CType(Me("Dxtop"),Decimal)
            End Get
            Set
                Me("Dxtop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sxtop() As Decimal
            Get
                Return CType(Me("Sxtop"),Decimal)
            End Get
            Set
                Me("Sxtop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dxbottom() As Decimal
            Get
                Return CType(Me("Dxbottom"),Decimal)
            End Get
            Set
                Me("Dxbottom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sxbottom() As Decimal
            Get
                Return CType(Me("Sxbottom"),Decimal)
            End Get
            Set
                Me("Sxbottom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dytop() As Decimal
            Get
                Return CType(Me("Dytop"),Decimal)
            End Get
            Set
                Me("Dytop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sytop() As Decimal
            Get
                Return CType(Me("Sytop"),Decimal)
            End Get
            Set
                Me("Sytop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.006")>  _
        Public Property Dybottom() As Decimal
            Get
                Return CType(Me("Dybottom"),Decimal)
            End Get
            Set
                Me("Dybottom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.15")>  _
        Public Property Sybottom() As Decimal
            Get
                Return CType(Me("Sybottom"),Decimal)
            End Get
            Set
                Me("Sybottom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReinfList() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ReinfList"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ReinfList") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.0")>  _
        Public Property tbGridSize() As Decimal
            Get
                Return CType(Me("tbGridSize"),Decimal)
            End Get
            Set
                Me("tbGridSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MaxIter() As Decimal
            Get
                Return CType(Me("MaxIter"),Decimal)
            End Get
            Set
                Me("MaxIter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property rbSeparateChecked() As Boolean
            Get
                Return CType(Me("rbSeparateChecked"),Boolean)
            End Get
            Set
                Me("rbSeparateChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property rbTogetherChecked() As Boolean
            Get
                Return CType(Me("rbTogetherChecked"),Boolean)
            End Get
            Set
                Me("rbTogetherChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property rbCoverValueChecked() As Boolean
            Get
                Return CType(Me("rbCoverValueChecked"),Boolean)
            End Get
            Set
                Me("rbCoverValueChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property rbCoverFromSlabChecked() As Boolean
            Get
                Return CType(Me("rbCoverFromSlabChecked"),Boolean)
            End Get
            Set
                Me("rbCoverFromSlabChecked") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.03")>  _
        Public Property CoverValue() As Decimal
            Get
                Return CType(Me("CoverValue"),Decimal)
            End Get
            Set
                Me("CoverValue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ResetSettings() As Boolean
            Get
                Return CType(Me("ResetSettings"),Boolean)
            End Get
            Set
                Me("ResetSettings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""h"& _ 
            "ttp://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLS"& _ 
            "chema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>3|3|3"& _ 
            "|3|3|3|3|3|3</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>4|4|4|4|4|4|4|4|4</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</"& _ 
            "ArrayOfString>")>  _
        Public Property ConstraintsList() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ConstraintsList"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ConstraintsList") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ABV.My.MySettings
            Get
                Return Global.ABV.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
