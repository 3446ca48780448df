using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CAlarmConfiguration
    {
    }
}
