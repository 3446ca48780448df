/*
 * Holds four UInt32 values (device id, version number, system status and feature set), each
 * readable and writable through a property with no checks and each zero until set.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CSystemInfo
    {
        #region Fields

        private UInt32 _device_id;
        private UInt32 _version_number;
        /// <summary>
        /// SYSTEM_STATUS and FEATURE_SET are stored as whole UInt32 values, and this class does not
        /// split them into bits.
        /// </summary>
        private UInt32 _system_status;
        private UInt32 _feature_set;

        #endregion

        #region Properties

        public UInt32 DEVICE_ID{
            get { return this._device_id; }
            set { this._device_id = value; }
        }

        public UInt32 VERSION_NUMBER{
            get { return this._version_number; }
            set { this._version_number = value; }
        }

        public UInt32 SYSTEM_STATUS{
            get { return this._system_status; }
            set { this._system_status = value; }
        }

        public UInt32 FEATURE_SET{
            get { return this._feature_set; }
            set { this._feature_set = value; }
        }

        #endregion
    }
}
