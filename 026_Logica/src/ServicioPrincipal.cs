/*
 * Runs a supplier-synchronisation service built from endless worker loops. Each loop reloads the
 * supplier list through CargarProveedores, picks suppliers by their boolean flags and hands each
 * one to a web-service or FTP helper. It then sleeps before the next pass. IniciarProceso starts
 * four of these loops as tasks: web-service catalog, web-service inventory and invoices, FTP
 * products, and FTP invoices. The mail, order and FTP order loops are public but are not started
 * by this class. Every error is logged through Utility.RegistrarExcepcion, and no loop ever
 * returns.
 */
using Entidad;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Threading.Tasks;
using System.Threading;

namespace Logica
{
    public class ServicioPrincipal
    {
        /// <summary>
        /// Shared by the web-service catalog, inventory/invoice, mail and order loops, which can
        /// run on different threads at once. Each web-service loop clears and reads only its own
        /// failure flags on this instance.
        /// </summary>
        ServicioWeb _sweb;
        /// <summary>
        /// Built by the constructors and used only by IniciarProcesoFTPEnvioPedidos. The other two
        /// FTP loops create their own ServicioFTP on each pass.
        /// </summary>
        ServicioFTP _sftp;
        BaseRepository _base;
        /// <summary>
        /// IniciarProceso assigns these tasks. Nothing in this class waits on them, so once started
        /// the loops run until the process ends.
        /// </summary>
        Task _tareaWebServiceCatalogo;
        Task _tareaWebServiceInventarioyFacturas;
        Task _tareaFTPCatalogoInventario;
        Task _tareaFTPFacturas;

        TimeSpan _VeinteMinutos = new TimeSpan(0, 20, 0);
        TimeSpan _QuinceHoras = new TimeSpan(15, 0, 0);
        /// <summary>
        /// Wait after a pass with no reported failure in the catalog, inventory/invoice and FTP
        /// download loops.
        /// </summary>
        TimeSpan _QuinceMinutos = new TimeSpan(0, 15, 0);
        /// <summary>
        /// Wait after a failed or empty pass, after an outer exception, and after every pass of the
        /// mail and order loops.
        /// </summary>
        TimeSpan _QuinceSegundos = new TimeSpan(0, 0, 15);
        TimeSpan _UnaHora = new TimeSpan(1, 0, 0);
        public string Conexion = string.Empty;


        /// <summary>
        /// The helpers are built with their own default settings, since no connection string or
        /// URLs are passed here.
        /// </summary>
        public ServicioPrincipal()
        {
            _sweb = new ServicioWeb();
            _base = new BaseRepository();
            _sftp = new ServicioFTP();
        }


        /// <summary>
        /// The repository and the web-service helper get the same connection string and both URLs.
        /// The FTP helper gets only the connection string.
        /// </summary>
        public ServicioPrincipal(string _cadenaConexion, string _urlAutorizacion, string _urlPedido)
        {
            _base = new BaseRepository(_cadenaConexion, _urlAutorizacion, _urlPedido);
            _sweb = new ServicioWeb(_cadenaConexion, _urlAutorizacion, _urlPedido);
            _sftp = new ServicioFTP(_cadenaConexion);
        }

        /// <summary>
        /// Opens a connection with the string from _base and runs the USP_OBTENERPROVEEDOR stored
        /// procedure. Each returned row becomes one Proveedor, in reader order. On any exception it
        /// returns the rows mapped so far, so a failure on the third row yields a two-item list.
        /// The loops treat a partial list as a normal pass, and they retry an empty one after 15
        /// seconds.
        /// </summary>
        public List<Proveedor> CargarProveedores()
        {
            List<Proveedor> ListProveedores = new List<Proveedor>();
            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand cmd = new SqlCommand("USP_OBTENERPROVEEDOR"))
                    {
                        cmd.Connection = conn;
                        cmd.CommandType = CommandType.StoredProcedure;
                        Dictionary<string, object> dic = new Dictionary<string, object>();

                        using (SqlDataReader reader = cmd.ExecuteReader())
                        {
                            while (reader.Read())
                            {
                                Entidad.Proveedor _proveedor = new Entidad.Proveedor();
                                _proveedor.IPROVEEDOR = reader["IPROVEEDOR"].ToString();
                                // Convert.ToBoolean throws on a DBNull value. A NULL in any flag
                                // column therefore ends the read at that row and goes to the
                                // catch.
                                _proveedor.WEBSERVICE = Convert.ToBoolean(reader["WEBSERVICE"]);
                                _proveedor.LISTAPRECIO = Convert.ToBoolean(reader["LISTAPRECIO"]);
                                _proveedor.ORDENCOMPRA = Convert.ToBoolean(reader["ORDENCOMPRA"]);
                                _proveedor.CATALOGO = Convert.ToBoolean(reader["CATALOGO"]);
                                _proveedor.FACTURA = Convert.ToBoolean(reader["FACTURA"]);
                                _proveedor.ENVIOCORREOEXCEL = Convert.ToBoolean(reader["ENVIOCORREOEXCEL"]);
                                _proveedor.ENVIOCORREOPDF = Convert.ToBoolean(reader["ENVIOCORREOPDF"]);
                                // Calling ToString on a DBNull value gives an empty string, so
                                // NULL text columns arrive as "". The mail loop's VCORREO != ""
                                // test depends on this.
                                _proveedor.VDESCRIPCION = reader["VDESCRIPCION"].ToString();
                                _proveedor.VCORREO = reader["VCORREO"].ToString();
                                _proveedor.VLOGIN = reader["VLOGIN"].ToString();
                                _proveedor.VPASSWORD = reader["VPASSWORD"].ToString();
                                _proveedor.VCONEXIONPROV = reader["VCONEXIONPROV"].ToString();
                                _proveedor.VCONEXIONCLI = reader["VCONEXIONCLI"].ToString();
                                _proveedor.VURL = reader["VURL"].ToString();
                                // A NULL date is swapped for a null object. Convert.ToString on a
                                // null object returns an empty string, so these properties hold ""
                                // rather than null when no date is stored.
                                _proveedor.DULTSININVENTARIO = Convert.ToString(reader["DULTSININVENTARIO"] == DBNull.Value ? null : reader["DULTSININVENTARIO"]);
                                _proveedor.DULTSINCATALOGO = Convert.ToString(reader["DULTSINCATALOGO"] == DBNull.Value ? null : reader["DULTSINCATALOGO"]);
                                _proveedor.DULTSINFACTURA = Convert.ToString(reader["DULTSINFACTURA"] == DBNull.Value ? null : reader["DULTSINFACTURA"]);
                                _proveedor.FTP = Convert.ToBoolean(reader["FTP"]);                                
                                // VRIF is read from the VREFERENCIA column, not from a column with
                                // the same name.
                                _proveedor.VRIF = Convert.ToString(reader["VREFERENCIA"] == DBNull.Value ? null : reader["VREFERENCIA"]);
                                
                                ListProveedores.Add(_proveedor);
                            }
                            reader.Close();
                        }
                    }
                    conn.Close();
                }

                return ListProveedores;

            }
            catch (Exception ex)
            {
                // Logs only the exception message, with the procedure name as context. The list
                // returned may be empty or partly filled.
                new Utility().RegistrarExcepcion("Servicio", "CargarProveedores", ex.Message.ToString(), "USP_OBTENERPROVEEDOR", null);
                return ListProveedores;
            }
        }

        /// <summary>
        /// Creates and starts the four download loops, then breaks out and returns without waiting
        /// for them. If creating or starting a task throws, the error is logged and, after 5
        /// seconds, all four are created and started again. Any task started before the failure
        /// keeps running.
        /// </summary>
        public void IniciarProceso()
        {
            while (true)
            {
                try
                {
                _tareaWebServiceCatalogo = new Task(() => IniciarProcesoWebServiceCatalogo());
                _tareaWebServiceCatalogo.Start();

                _tareaWebServiceInventarioyFacturas = new Task(() => IniciarProcesoWebServiceInventarioFacturas());
                _tareaWebServiceInventarioyFacturas.Start();

                _tareaFTPCatalogoInventario = new Task(() => IniciarProcesoFTPProductos());
                _tareaFTPCatalogoInventario.Start();

                _tareaFTPFacturas = new Task(()=> IniciarProcesoFTPFacturas());
                _tareaFTPFacturas.Start();

                break;
            }
                catch (Exception ex)
                {
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProceso", ex.Message.ToString(), "", null);
                    Thread.Sleep(5000);
                    continue;
                }
            }

            
        }

        #region WebService

        /// <summary>
        /// Each pass calls IntercambioElectronicoWebService with true, false, false, while the
        /// inventory/invoice loop passes false, true, true. The wait that follows depends on
        /// _fallodescargarCatalogo and the list size.
        /// </summary>
        public void IniciarProcesoWebServiceCatalogo()
        {            
            while (true)
            {           
                Console.WriteLine("IniciarProcesoWebServiceCatalogo");                          
                try
                {                                                                          
                    List<Proveedor> _ListProveedores = this.CargarProveedores();
                    _sweb._fallodescargarCatalogo = false;

                    foreach (var proveedor in _ListProveedores)
                    {
                        // Only suppliers marked for web-service exchange are processed. The others
                        // are skipped without any log entry.
                        if (proveedor.WEBSERVICE.Equals(true))
                        {
                            // The per-supplier try keeps one supplier's exception from ending the
                            // pass. Catching it does not set a failure flag here, so the wait
                            // depends only on flags the helper set before it threw.
                            try
                            {
                                _sweb.IntercambioElectronicoWebService(proveedor, true, false, false);
                            }
                            catch (Exception ex)
                            {
                                new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoWebServiceCatalogo", ex.Message.ToString(), "", null);

                            }
                        }
                    }

                    Console.WriteLine("FECHA: " + DateTime.Now);
                    Console.WriteLine("================================================");

                    // The failure flags live on the shared _sweb instance, cleared as the pass
                    // starts and read only after the whole pass. One failing supplier shortens
                    // the wait for every supplier to 15 seconds. An empty list, which
                    // CargarProveedores also returns after a database error, gets the same
                    // 15-second retry.
                    if (_sweb._fallodescargarCatalogo || _ListProveedores.Count == 0)
                        Thread.Sleep(_QuinceSegundos);
                    else
                        Thread.Sleep(_QuinceMinutos);
                }
                catch (Exception ex)
                {
                    // Reached only for errors outside the per-supplier calls, such as an exception
                    // from the failure-flag check. It always waits the short 15 seconds.
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoWebServiceCatalogo", ex.Message.ToString(), "", null);
                    Thread.Sleep(_QuinceSegundos);
                }
            }
        }

        /// <summary>
        /// Same pass-and-sleep pattern as the catalog loop. Each supplier makes one helper call
        /// that covers both inventory and invoices.
        /// </summary>
        public void IniciarProcesoWebServiceInventarioFacturas()
        {
            while (true)
            {
                Console.WriteLine("IniciarProcesoWebServiceInventarioFacturas");
                try
                {
                    List<Proveedor> _ListProveedores = this.CargarProveedores();
                    // Both flags are cleared in one chained assignment before the pass. For
                    // example, with three suppliers where only one sets the invoice flag, the next
                    // pass comes 15 seconds later for all three.
                    _sweb._fallodescargarInventario = _sweb._fallodescargarFactura = false;

                    foreach (var proveedor in _ListProveedores)
                    {
                        if (proveedor.WEBSERVICE.Equals(true))
                        {
                            try
                            {
                                _sweb.IntercambioElectronicoWebService(proveedor, false, true, true);
                            }
                            catch (Exception ex)
                            {
                                new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoWebServiceInventarioFacturas", ex.Message.ToString(), "", null);
                            }
                        }
                    }

                    Console.WriteLine("FECHA: " + DateTime.Now);
                    Console.WriteLine("================================================");
                    
                    if (_sweb._fallodescargarInventario == true || _sweb._fallodescargarFactura == true ||  _ListProveedores.Count == 0)
                        Thread.Sleep(_QuinceSegundos);
                    else
                        Thread.Sleep(_QuinceMinutos);
                }
                catch (Exception ex)
                {
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoWebServiceInventarioFacturas", ex.Message.ToString(), "", null);
                    Thread.Sleep(_QuinceSegundos);
                }
            }
        }
        #endregion

        /// <summary>
        /// Sends supplier mails on a fixed 15-second cycle, with no failure flags. A supplier can
        /// receive both the Excel mail and the PDF mail in the same pass.
        /// </summary>
        public void IniciarProcesoEnvioCorreos()
        {
            while (true)
            {
                Console.WriteLine("IniciarProcesoEnvioCorreos");
                try
                {
                    List<Proveedor> _ListProveedores = this.CargarProveedores();

                    foreach (var proveedor in _ListProveedores)
                    {
                        // The Excel mail goes only to suppliers that do not receive purchase
                        // orders by web service (ORDENCOMPRA false) and that have a mail address.
                        // The order loop takes the complementary case.
                        if (proveedor.ENVIOCORREOEXCEL.Equals(true) && proveedor.ORDENCOMPRA.Equals(false) && proveedor.VCORREO != "")
                        {
                            try
                            {
                                _sweb.EnviarCorreoExel(proveedor);

                            }
                            catch (Exception ex)
                            {
                                new Utility().RegistrarExcepcion("Servicio", "Envio de Pedido por correo Electronico", ex.Message.ToString(), "", null);
                            }
                        }

                        // The PDF mail does not look at ORDENCOMPRA. It needs only the PDF flag
                        // and a non-empty address.
                        if (proveedor.ENVIOCORREOPDF.Equals(true) && proveedor.VCORREO != "")
                        {
                            try
                            {
                                _sweb.EnviarCorreoPDF(proveedor);
                            }
                            catch (Exception ex)
                            {
                                new Utility().RegistrarExcepcion("Servicio", "Envio de Retenciones por correo Electronico", ex.Message.ToString(), "", null);

                            }
                        }
                    }

                    Console.WriteLine("FECHA: " + DateTime.Now);
                    Console.WriteLine("================================================");

                    Thread.Sleep(_QuinceSegundos);
                }
                catch (Exception ex)
                {
                    // Logged under the name "IniciarProceso", so entries from this loop share that
                    // name with IniciarProceso's own start-up errors.
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProceso", ex.Message.ToString(), "", null);
                    Thread.Sleep(_QuinceSegundos);
                }
            }
        }

        /// <summary>
        /// Sends purchase orders to web-service suppliers every 15 seconds. CargarProveedores is
        /// called outside the try, but it catches its own errors, so a database failure still leads
        /// to an empty pass and a 15-second wait.
        /// </summary>
        public void IniciarProcesoEnvioPedidos()
        {
            while (true)
            {
                List<Proveedor> _ListProveedores = this.CargarProveedores();
                Console.WriteLine("IniciarProcesoEnvioPedidos");

                try
                {
                    

                    foreach (var proveedor in _ListProveedores)
                    {
                        if (proveedor.WEBSERVICE.Equals(true))
                        {

                            // Both WEBSERVICE and ORDENCOMPRA must be true, the opposite of the
                            // Excel-mail condition on ORDENCOMPRA.
                            if (proveedor.ORDENCOMPRA.Equals(true))
                            {
                                try
                                {
                                    _sweb.EnviarOrdenesCompra(proveedor);
                                }
                                catch (Exception ex)
                                {
                                    new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoEnvioPedidos", ex.Message.ToString(), "", null);
                                }
                            }
                        }
                    }

                    Console.WriteLine("FECHA: " + DateTime.Now);
                    Console.WriteLine("================================================");

                    Thread.Sleep(_QuinceSegundos);
                }
                catch (Exception ex)
                {
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoEnvioPedidos", ex.Message.ToString(), "", null);
                    Thread.Sleep(_QuinceSegundos);
                }
            }
        }

        /// <summary>
        /// A new parameterless ServicioFTP is created on each pass. It does not carry the
        /// connection string given to the second constructor, and its failure flag reflects only
        /// this pass's calls.
        /// </summary>
        public void IniciarProcesoFTPProductos()
        {
            while (true)
            {
                ServicioFTP sc = new ServicioFTP();
                try
                {
                    List<Proveedor> _ListProveedores = this.CargarProveedores();

                    foreach (var proveedor in _ListProveedores)
                    {
                        // Every FTP-enabled supplier is processed, whatever its other flags,
                        // including WEBSERVICE.
                        if (proveedor.FTP.Equals(true))
                        {
                            try
                            {
                                sc.IntercambioElectronicoProductosFTP(proveedor);
                            }
                            catch (Exception ex)
                            {
                                new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoFTPProductos", ex.Message.ToString(), "", null);
                            }
                        }
                    }

                    Console.WriteLine("FECHA: " + DateTime.Now);
                    Console.WriteLine("================================================");

                    // The failure flag is read from this pass's instance, so earlier passes cannot
                    // force a short wait. An empty supplier list also triggers the 15-second
                    // retry.
                    if (sc._fallodescargarCatalogoInventario == true || _ListProveedores.Count == 0)
                        Thread.Sleep(_QuinceSegundos);
                    else
                        Thread.Sleep(_QuinceMinutos);

                }
                catch (Exception ex)
                {
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoFTPProductos", ex.Message.ToString(), "", null);
                    Thread.Sleep(_QuinceSegundos);
                }
            }
        }

        /// <summary>
        /// Works like IniciarProcesoFTPProductos, but downloads invoices and decides the wait from
        /// the instance's _fallodescargarFactura flag.
        /// </summary>
        public void IniciarProcesoFTPFacturas()
        {
            while (true)
            {
                // A fresh instance per pass, built without the connection string, as in the
                // products loop.
                ServicioFTP sc = new ServicioFTP();
                try
                {
                    List<Proveedor> _ListProveedores = this.CargarProveedores();

                    foreach (var proveedor in _ListProveedores)
                    {
                        if (proveedor.FTP.Equals(true))
                        {
                            try
                            {
                                sc.IntercambioElectronicoFacturasFTP(proveedor);
                            }
                            catch (Exception ex)
                            {
                                new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoFTPFacturas", ex.Message.ToString(), "", null);
                            }
                        }
                    }

                    Console.WriteLine("FECHA: " + DateTime.Now);
                    Console.WriteLine("================================================");

                    if (sc._fallodescargarFactura == true || _ListProveedores.Count == 0)
                        Thread.Sleep(_QuinceSegundos);
                    else
                        Thread.Sleep(_QuinceMinutos);

                }
                catch (Exception ex)
                {
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoFTPFacturas", ex.Message.ToString(), "", null);
                    Thread.Sleep(_QuinceSegundos);
                }
            }
        }

        /// <summary>
        /// Sends orders to FTP suppliers every 15 seconds through the shared _sftp. That instance
        /// was built with the constructor's connection string, so it keeps its state between
        /// passes, unlike the per-pass instances of the FTP download loops.
        /// </summary>
        public void IniciarProcesoFTPEnvioPedidos()
        {
            while (true)
            {
                try
                {
                    List<Proveedor> _ListProveedores = this.CargarProveedores();

                    foreach (var proveedor in _ListProveedores)
                    {
                        if (proveedor.FTP.Equals(true))
                        {
                            try
                            {
                                _sftp.EnvioPedidosFTP(proveedor);
                            }
                            catch (Exception ex)
                            {
                                new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoFTPEnvioPedidos", ex.Message.ToString(), "", null);
                            }
                        }
                    }

                    Thread.Sleep(_QuinceSegundos);

                }
                catch (Exception ex)
                {
                    // Logs the full text of the inner exception when there is one, otherwise the
                    // whole exception, not just the message as the other handlers do.
                    new Utility().RegistrarExcepcion("Servicio", "IniciarProcesoFTPEnvioPedidos", (ex.InnerException ?? ex).ToString(), "", null);
                    Thread.Sleep(_QuinceSegundos);
                }
            }
        }


    }
}
