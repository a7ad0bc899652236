Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.WC3_Item_Skill_Designer.My.MySettings
            Get
                Return Global.WC3_Item_Skill_Designer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
