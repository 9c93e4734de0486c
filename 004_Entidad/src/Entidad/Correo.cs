/*
 * Plain container of nine string properties with no logic or defaults; each stays null until the
 * caller assigns it.
 */
namespace Entidad
{
    public class Correo
    {
        public string RUTA_DOCUMENTO { get; set; }
        public string NOMBRE_REMITENTE { get; set; }
        public string CORREO_REMITENTE { get; set; }
        public string CLAVECORREO_REMITENTE { get; set; }
        public string VSUBJECT { get; set; }
        public string VBODY { get; set; }
        public string VHOST { get; set; }
        public string VNOMBREDOCUMENTO { get; set; }
        public string RUTA_RPT { get; set; }
    }
}
