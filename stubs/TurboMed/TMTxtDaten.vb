' Stand-in for TurboMed's automation object TMFTools.TMTxtDaten, which hands out the patient that
' is open in TurboMed. Here the open patient is the one in a plain key=value file the user edits:
' the file named by the environment variable TMFTOOLS_PATIENT, else TMFTools\Patient.txt in the
' user's profile. Without that file no patient is open and every call answers Nothing.
<System.Runtime.InteropServices.ProgId("TMFTools.TMTxtDaten")>
Public Class TMTxtDaten

    Public Function Patienten_holen() As DalraRo.Patient
        Return TMPatient.Laden(Patientendatei())
    End Function

    Public Function AktuellerPatient_holen() As DalraRo.Patient
        Return TMPatient.Laden(Patientendatei())
    End Function

    Public ReadOnly Property aktuellerPatient As DalraRo.Patient
        Get
            Return TMPatient.Laden(Patientendatei())
        End Get
    End Property

    Private Shared Function Patientendatei() As String
        Dim datei = Environment.GetEnvironmentVariable("TMFTOOLS_PATIENT")
        If String.IsNullOrEmpty(datei) Then
            datei = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "TMFTools", "Patient.txt")
        End If
        Return datei
    End Function

End Class
