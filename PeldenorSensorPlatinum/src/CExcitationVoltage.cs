using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CExcitationVoltage
    {
        #region Fields

        private UInt16 _excitation_voltage;

        #endregion

        #region Properties

        public UInt16 EXCITATION_VOLTAGE{
            get { return this._excitation_voltage; }
            set { this._excitation_voltage = value; }
        }

        #endregion
    }
}
