Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CalraVik.Startup
        End Sub

        Protected Overrides Function OnInitialize(commandLineArgs As Global.System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            'The calls to the web service block the screen's thread, which must not be asked to finish them
            Global.System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
            Return MyBase.OnInitialize(commandLineArgs)
        End Function
    End Class
End Namespace
