''' <summary>
''' Numbers the kinds of association; the last four members are aliases, so GrupoUsuario equals
''' ROLES_USUARIO (1).
''' </summary>
Public Enum Asociacion
    ROLES_USUARIO = 1
    USUARIOS_ROL = 2
    ACCESOS_ROL = 3
    USUARIOS_PERFIL = 4
    MIEMBROS_GRUPOLDAP = 5
    MAQUINAS_FORMULARIO = 6
    ' Names frmAsociacion gives the same associations.
    GrupoUsuario = ROLES_USUARIO
    UsuarioGrupo = USUARIOS_ROL
    GrupoAcceso = ACCESOS_ROL
    UsuarioGrupoLDAP = MIEMBROS_GRUPOLDAP
End Enum
