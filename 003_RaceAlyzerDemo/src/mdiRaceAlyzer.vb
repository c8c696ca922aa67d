Imports System.IO.File
Imports System.IO.Directory


Partial Public Class mdiRaceAlyzer

#Region " DECLARATIONS: WINDOW AND GLOBAL VARIABLE "

#Region " Window variables "

    Dim Test_Time As Double

#End Region

#Region " Initialize the MDI Parent form, show the dockpanel"

    'Create a new instance of the MDI Parent form itself
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#End Region

End Class
