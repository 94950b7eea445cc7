' The two settings of Poczt_wyslijmaila, as part of My.Settings. (They may instead be moved into
' My\Settings.Designer.vb / Settings.settings; then this file goes.)
Namespace My
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Folder into which Poczt_wyslijmaila drops its messages (SmtpDeliveryMethod.
        ''' SpecifiedPickupDirectory); a relative path is taken from the program's folder.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("data\poczta")>
        Public ReadOnly Property PocztaKatalog() As String
            Get
                Return CType(Me("PocztaKatalog"), String)
            End Get
        End Property

        ''' <summary>
        ''' Address the messages of Poczt_wyslijmaila go to.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("pomoc@localhost")>
        Public ReadOnly Property PocztaAdresat() As String
            Get
                Return CType(Me("PocztaAdresat"), String)
            End Get
        End Property
    End Class
End Namespace
