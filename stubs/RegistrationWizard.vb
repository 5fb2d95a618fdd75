' Stand-in for the maker's registration library RegistrationWizard: product registration needs the
' maker's server, which is not rebuilt, so registration always fails here.
Namespace RegistrationWizard

    Public Class RegistrationObject

        Public Shared Sub RegisterProgram()
            MessageBox.Show("Registration could not be completed: the registration server cannot be reached.", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

    End Class

    Public Class InformationUpdate

        Public Sub Update()
            RegistrationObject.RegisterProgram()
        End Sub

    End Class

End Namespace
