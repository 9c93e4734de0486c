/*
 * Supplies data-access classes with a connection string, a timeout and service URLs. Each
 * constructor builds a fresh Entidad.ConexionEnvioOrdenCompra and, where it can, fills
 * stringConnection from its arguments or from the application's connectionStrings section. Callers
 * then read values through ObtenerStringConnection and the url methods. ObtenerStringConnection,
 * urlAutorizacion and urlPedido prefer the values held in that object and fall back to
 * stringConnection or appSettings. Dispose(bool) only records that disposal happened.
 */
using System;
using System.Data.SqlClient;
using System.Net.Http;

namespace Logica
{
    public class BaseRepository : IDisposable
    {
        private bool disposedValue = false;

        /// <summary>
        /// Starts as an empty string, and stays that way in the three-argument constructor, which
        /// never assigns it.
        /// </summary>
        protected string stringConnection = "";

        public BaseRepository()
        {            
            _ConexionEnvioOrdenCompra = new Entidad.ConexionEnvioOrdenCompra();
            // The guard only checks that some connection string exists; if none is named "datos",
            // the indexer returns null and reading ConnectionString throws NullReferenceException.
            if (System.Configuration.ConfigurationManager.ConnectionStrings.Count > 0)
            {
                stringConnection = System.Configuration.ConfigurationManager.ConnectionStrings["datos"].ConnectionString;
            }
        }

        /// <summary>
        /// Works like the parameterless constructor, but also sets ConnectionTimeout and reads the
        /// entry named "Principal" instead of "datos".
        /// </summary>
        public BaseRepository(int timeout)
        {
            _ConexionEnvioOrdenCompra = new Entidad.ConexionEnvioOrdenCompra();
            ConnectionTimeout = timeout;
            if (System.Configuration.ConfigurationManager.ConnectionStrings.Count > 0)
            {
                stringConnection = System.Configuration.ConfigurationManager.ConnectionStrings["Principal"].ConnectionString;
            }
        }

        public BaseRepository(string stringConnection)
        {
            _ConexionEnvioOrdenCompra = new Entidad.ConexionEnvioOrdenCompra();
            if (System.Configuration.ConfigurationManager.ConnectionStrings.Count > 0)
            {
                // The argument is first read as a configuration name. It is kept as the literal
                // connection string when no connection strings are configured, the named entry
                // is missing, or its value is empty.
                this.stringConnection = System.Configuration.ConfigurationManager.ConnectionStrings[stringConnection]?.ConnectionString;
            }
            // Example: passing "Principal" with that entry configured keeps its configured value.
            // Passing "Server=x;Database=y" finds no entry by that name, so the lookup yields null
            // and the argument itself is used.
            if (string.IsNullOrEmpty(this.stringConnection))
            {
                this.stringConnection = stringConnection;
            }
        }

        public BaseRepository(string stringConnection, int timeout)
        {
            _ConexionEnvioOrdenCompra = new Entidad.ConexionEnvioOrdenCompra();
            ConnectionTimeout = timeout;
            if (System.Configuration.ConfigurationManager.ConnectionStrings.Count > 0)
            {
                this.stringConnection = System.Configuration.ConfigurationManager.ConnectionStrings[stringConnection]?.ConnectionString;
            }
            if (string.IsNullOrEmpty(this.stringConnection))
            {
                this.stringConnection = stringConnection;
            }
        }

        /// <summary>
        /// Copies the nine values into a new instance, so later changes to the caller's object do
        /// not reach this repository; a null argument throws NullReferenceException.
        /// </summary>
        public BaseRepository(Entidad.ConexionEnvioOrdenCompra _ConexionEnvioOrdenCompraP)
        {
            _ConexionEnvioOrdenCompra = new Entidad.ConexionEnvioOrdenCompra(
                _ConexionEnvioOrdenCompraP.cadenaConexion,
                _ConexionEnvioOrdenCompraP.urlAutorizacion,
                _ConexionEnvioOrdenCompraP.urlCatalogo,
                _ConexionEnvioOrdenCompraP.urlInventario,
                _ConexionEnvioOrdenCompraP.urlPedido,
                _ConexionEnvioOrdenCompraP.urlPresentacion,
                _ConexionEnvioOrdenCompraP.urlFabricante,
                _ConexionEnvioOrdenCompraP.urlTipo,
                _ConexionEnvioOrdenCompraP.urlPrincipioActivo);

            stringConnection = _ConexionEnvioOrdenCompraP.cadenaConexion;
        }

        /// <summary>
        /// Does not assign stringConnection, so ObtenerStringConnection relies on _cadenaConexion
        /// here.
        /// </summary>
        public BaseRepository(string _cadenaConexion,
                              string _urlAutorizacion,
                              string _urlPedido)
        {
            _ConexionEnvioOrdenCompra = new Entidad.ConexionEnvioOrdenCompra(_cadenaConexion, _urlAutorizacion, _urlPedido);
        }       

        /// <summary>
        /// Set only by the timeout constructors; otherwise it stays 0.
        /// </summary>
        public int ConnectionTimeout { get; set; }
        
        public Entidad.ConexionEnvioOrdenCompra _ConexionEnvioOrdenCompra { get; set; }

        /// <summary>
        /// Only an exactly empty cadenaConexion falls back to stringConnection; a null value is
        /// returned unchanged, because null is not equal to string.Empty.
        /// </summary>
        public string ObtenerStringConnection()
        {
            return
                (_ConexionEnvioOrdenCompra.cadenaConexion == string.Empty ?
                    stringConnection : _ConexionEnvioOrdenCompra.cadenaConexion);
        }

        /// <summary>
        /// An empty urlAutorizacion falls back to the appSettings key; if that key is absent, the
        /// indexer returns null and ToString throws NullReferenceException. urlPedido follows the
        /// same rule.
        /// </summary>
        public string urlAutorizacion()
        {
            return
                (_ConexionEnvioOrdenCompra.urlAutorizacion == string.Empty ?
                    System.Configuration.ConfigurationManager.AppSettings["urlAutorizacion"].ToString() :
                    _ConexionEnvioOrdenCompra.urlAutorizacion);
        }

        /// <summary>
        /// Unlike urlAutorizacion and urlPedido, this and the remaining catalogue URLs ignore
        /// _ConexionEnvioOrdenCompra and read appSettings directly.
        /// </summary>
        public string urlCatalogo()
        {
            return System.Configuration.ConfigurationManager.AppSettings["urlCatalogo"].ToString();
        }

        public string urlInventario()
        {
            return System.Configuration.ConfigurationManager.AppSettings["urlInventario"].ToString();
        }

        public string urlPedido()
        {
            return
                (_ConexionEnvioOrdenCompra.urlPedido == string.Empty ?
                    System.Configuration.ConfigurationManager.AppSettings["urlPedido"].ToString() : _ConexionEnvioOrdenCompra.urlPedido);
        }

        public string urlPresentacion()
        {
            return System.Configuration.ConfigurationManager.AppSettings["urlPresentacion"].ToString();
        }

        public string urlFabricante()
        {
            return System.Configuration.ConfigurationManager.AppSettings["urlFabricante"].ToString();
        }

        public string urlTipo()
        {
            return System.Configuration.ConfigurationManager.AppSettings["urlTipo"].ToString();
        }

        public string urlPrincipioActivo()
        {
            return System.Configuration.ConfigurationManager.AppSettings["urlPrincipioActivo"].ToString();
        }

        /// <summary>
        /// Holds no cleanup steps; disposedValue is set to true whether disposing is true or false.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (!disposedValue)
            {
                if (disposing)
                {
                }
            }
            disposedValue = true;
        }

        // This code added to correctly implement the disposable pattern.        
        public void Dispose()
        {
            // Do not change this code. Put cleanup code in Dispose(bool disposing) above.
            Dispose(true);            
            // Tells the garbage collector not to run a finalizer for this object once Dispose has
            // run.
            GC.SuppressFinalize(this);
        }
    }
}
