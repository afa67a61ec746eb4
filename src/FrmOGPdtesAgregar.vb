''' <summary>
''' The add dialog of the pending general consultations: FrmEspecsPdtesAgregar's, saving into
''' fmsogpdtes.
''' </summary>
Public Class FrmOGPdtesAgregar
    Inherits FrmEspecsPdtesAgregar

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmOGPdtesAgregar"
        Me.Text = "Agregar Pendiente de Consulta General"
        ' Runs after the base constructor has filled the receptionists and set VAL; the new first
        ' entry becomes the default specialty.
        xEspecialidad.Items.Insert(0, "CONSULTA GENERAL")
        xEspecialidad.Text = "CONSULTA GENERAL"
        Label6.Text = "Odontólogo"
    End Sub

    Protected Overrides Function Insercion() As String
        ' The chosen specialist goes into Odontologo and Telefono2 is always empty.
        Dim sSQL As String = "INSERT INTO fmsogpdtes (Fecha_Captura,Clinica,recep_login,Recepcionista,Odontologo,pac_NombreCompleto,Telefono,Telefono2,"
        sSQL &= " especialidad,procedimiento,Comentarios,regStatus,origen)"
        sSQL &= " VALUES (@fecha,@clinica,@recepLogin,@recepcionista,@especialista,@nombre,@telefono,'',@especialidad,@procedimiento,"
        sSQL &= " @comentarios,'PENDIENTE','RECEPCION')"
        Return sSQL
    End Function
End Class
