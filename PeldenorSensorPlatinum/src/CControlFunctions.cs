/*
 * Keeps five integer control values, each exposed through a property that writes and reads its
 * field directly. Setting one only changes this object and triggers nothing else within the class.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CControlFunctions
    {
        #region Fields

        private UInt16 _run_mode;
        /// <summary>
        /// Like every field here, this starts at 0. A value stays set until a caller assigns
        /// another, because no member clears it.
        /// </summary>
        private UInt16 _factory_reset;
        private UInt16 _latch_reset;
        private UInt16 _pid_autotune_start;
        private UInt16 _pid_autotune_done;

        #endregion

        #region Properties

        public UInt16 RUN_MODE{
            get { return this._run_mode; }
            set { this._run_mode = value; }
        }

        public UInt16 FACTORY_RESET{
            get { return this._factory_reset; }
            set { this._factory_reset = value; }
        }

        public UInt16 LATCH_RESET{
            get { return this._latch_reset; }
            set { this._latch_reset = value; }
        }

        public UInt16 PID_AUTOTUNE_START{
            get { return this._pid_autotune_start; }
            set { this._pid_autotune_start = value; }
        }

        public UInt16 PID_AUTOTUNE_DONE{
            get { return this._pid_autotune_done; }
            set { this._pid_autotune_done = value; }
        }

        #endregion
    }
}
