namespace Peldenor.Sensor
{
    /// <summary>
    /// Protocols the connect dialog offers; the number is what the settings store
    /// </summary>
    public enum ProtocolType
    {
        Modbus = 0,
        ModbusTCP = 1,
        Peldenor = 2,
        HART = 3,
        ModbusRTU = 4
    }

    /// <summary>
    /// Kind of link a proxy runs on
    /// </summary>
    public enum ConnectionType
    {
        USB = 0,
        Serial = 1,
        TCPIP = 2,
        OfflineMode = 3
    }

    /// <summary>
    /// Called once per transaction with the request and the response as hex text (empty when nothing came back)
    /// </summary>
    public delegate void TransactionLoggingHandler(string cmd, string rsp);
}
