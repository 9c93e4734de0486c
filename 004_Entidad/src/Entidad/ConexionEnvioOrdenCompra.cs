/*
 * Holds a connection string and eight URL strings, with constructors taking none, three or all
 * nine values. Every constructor first calls limpiar, which goes through guardar to set all nine
 * to string.Empty. It then calls guardar with the supplied values, so no property is null right
 * after construction.
 */
namespace Entidad
{
    public class ConexionEnvioOrdenCompra
    {
        public string cadenaConexion { get; set; }
        public string urlAutorizacion { get; set; }
        public string urlCatalogo { get; set; }
        public string urlInventario { get; set; }
        public string urlPedido { get; set; }
        public string urlPresentacion { get; set; }
        public string urlFabricante { get; set; }
        public string urlTipo { get; set; }
        public string urlPrincipioActivo { get; set; }

        /// <summary>
        /// Assigns all nine properties by position. Every argument is a string, so a swapped
        /// argument still compiles; callers must keep their order matching this parameter list.
        /// </summary>
        private void guardar(string _cadenaConexion, string _urlAutorizacion, string _urlCatalogo, string _urlInventario, string _urlPedido, string _urlPresentacion, string _urlFabricante, string _urlTipo, string _urlPrincipioActivo)
        {
            cadenaConexion = _cadenaConexion;
            urlAutorizacion = _urlAutorizacion;
            urlCatalogo = _urlCatalogo;
            urlInventario = _urlInventario;
            urlPedido = _urlPedido;
            urlPresentacion = _urlPresentacion;
            urlFabricante = _urlFabricante;
            urlTipo = _urlTipo;
            urlPrincipioActivo = _urlPrincipioActivo;
        }
        private void limpiar()
        {
            guardar(string.Empty, string.Empty, string.Empty, string.Empty, string.Empty, string.Empty, string.Empty, string.Empty, string.Empty);
        }
        public ConexionEnvioOrdenCompra()
        {
            
            limpiar();
        }
        /// <summary>
        /// Only the connection string, authorization URL and order URL are set; the other six stay
        /// string.Empty.
        /// </summary>
        public ConexionEnvioOrdenCompra(string _cadenaConexion, string _urlAutorizacion, string _urlPedido)
        {
            limpiar();
            guardar(_cadenaConexion, _urlAutorizacion, string.Empty, string.Empty, _urlPedido, string.Empty, string.Empty, string.Empty, string.Empty);
        }
        public ConexionEnvioOrdenCompra(string _cadenaConexion, string _urlAutorizacion, string _urlCatalogo, string _urlInventario, string _urlPedido, string _urlPresentacion, string _urlFabricante, string _urlTipo, string _urlPrincipioActivo)
        {
            limpiar();
            guardar(_cadenaConexion, _urlAutorizacion, _urlCatalogo, _urlInventario, _urlPedido, _urlPresentacion, _urlFabricante, _urlTipo, _urlPrincipioActivo);
        }
    }
}
