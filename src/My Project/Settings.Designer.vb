Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?><ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" & _
            "<string>All's Well That Ends Well</string>" & _
            "<string>Antony and Cleopatra</string>" & _
            "<string>As You Like It</string>" & _
            "<string>The Comedy of Errors</string>" & _
            "<string>Coriolanus</string>" & _
            "<string>Cymbeline</string>" & _
            "<string>Hamlet</string>" & _
            "<string>Henry IV, Part 1</string>" & _
            "<string>Henry IV, Part 2</string>" & _
            "<string>Henry V</string>" & _
            "<string>Henry VI, Part 1</string>" & _
            "<string>Henry VI, Part 2</string>" & _
            "<string>Henry VI, Part 3</string>" & _
            "<string>Henry VIII</string>" & _
            "<string>Julius Caesar</string>" & _
            "<string>King John</string>" & _
            "<string>King Lear</string>" & _
            "<string>Love's Labour's Lost</string>" & _
            "<string>Macbeth</string>" & _
            "<string>Measure for Measure</string>" & _
            "<string>The Merchant of Venice</string>" & _
            "<string>The Merry Wives of Windsor</string>" & _
            "<string>A Midsummer Night's Dream</string>" & _
            "<string>Much Ado About Nothing</string>" & _
            "<string>Othello</string>" & _
            "<string>Pericles</string>" & _
            "<string>Richard II</string>" & _
            "<string>Richard III</string>" & _
            "<string>Romeo and Juliet</string>" & _
            "<string>The Taming of the Shrew</string>" & _
            "<string>The Tempest</string>" & _
            "<string>Timon of Athens</string>" & _
            "<string>Titus Andronicus</string>" & _
            "<string>Troilus and Cressida</string>" & _
            "<string>Twelfth Night</string>" & _
            "<string>The Two Gentlemen of Verona</string>" & _
            "<string>The Two Noble Kinsmen</string>" & _
            "<string>The Winter's Tale</string>" & _
            "<string>The Sonnets</string>" & _
            "<string>Venus and Adonis</string>" & _
            "<string>The Rape of Lucrece</string>" & _
            "<string>A Lover's Complaint</string>" & _
            "<string>The Phoenix and the Turtle</string>" & _
            "<string>The Passionate Pilgrim</string>" & _
            "</ArrayOfString>")>  _
        Public ReadOnly Property WorksCollection() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("WorksCollection"),Global.System.Collections.Specialized.StringCollection)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Shakespeare.My.MySettings
            Get
                Return Global.Shakespeare.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
