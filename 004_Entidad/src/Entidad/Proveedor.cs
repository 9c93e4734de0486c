/*
 * Plain provider record with no logic: eight bool flags, which default to false, plus string
 * fields that start null.
 */
namespace Entidad
{
    public class Proveedor
    {
        public string IPROVEEDOR { get; set; }
        public bool WEBSERVICE { get; set; }
        public bool LISTAPRECIO { get; set; }
        public bool ORDENCOMPRA { get; set; }
        public bool CATALOGO { get; set; }
        public bool FACTURA { get; set; }
        public bool ENVIOCORREOEXCEL { get; set; }
        public bool ENVIOCORREOPDF { get; set; }

        public string VDESCRIPCION { get; set; }
        public string VCORREO { get; set; }
        public string VLOGIN { get; set; }
        public string VPASSWORD { get; set; }

        public string VCONEXIONPROV { get; set; }
        public string VCONEXIONCLI { get; set; }

        public string VURL { get; set; }

        /// <summary>
        /// These three values are kept as strings, so nothing here parses or validates them; any
        /// conversion falls to the code reading them.
        /// </summary>
        public string DULTSININVENTARIO { get; set; }
        public string DULTSINCATALOGO { get; set; }
        public string DULTSINFACTURA { get; set; }

        public bool FTP { get; set; }
        public string VRIF { get; set; }

    }
}
