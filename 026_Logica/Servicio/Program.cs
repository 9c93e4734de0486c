using System.Threading.Tasks;

namespace Logica
{
    /// <summary>
    /// Starts the supplier exchange service with the settings of its configuration file: the
    /// four download loops of IniciarProceso, and the loops that mail orders and vouchers and
    /// send orders by web service and by FTP. It runs until it is stopped.
    /// </summary>
    static class Program
    {
        static void Main()
        {
            ServicioPrincipal servicio = new ServicioPrincipal();
            servicio.IniciarProceso();
            Task.Factory.StartNew(servicio.IniciarProcesoEnvioCorreos, TaskCreationOptions.LongRunning);
            Task.Factory.StartNew(servicio.IniciarProcesoEnvioPedidos, TaskCreationOptions.LongRunning);
            Task.Factory.StartNew(servicio.IniciarProcesoFTPEnvioPedidos, TaskCreationOptions.LongRunning).Wait();
        }
    }
}
