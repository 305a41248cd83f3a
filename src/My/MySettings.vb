Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes an empty value for every setting still at its default,
        ' and the next start reads those back as empty: each value is set again before saving.
        Public Overrides Sub Save()
            For Each Setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(Setting.Name) = Me(Setting.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
