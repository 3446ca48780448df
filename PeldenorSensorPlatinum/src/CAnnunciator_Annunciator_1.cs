/*
 * Stores two integer values for one annunciator, each behind a get/set pair that passes the value
 * straight through. Both start at 0.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CAnnunciator_Annunciator_1
    {
        #region Fields

        /// <summary>
        /// This field is separate from the same-named field in CAnnunciator_Annunciator_2, and each
        /// instance keeps its own copy.
        /// </summary>
        private UInt16 _db_annunciator_state;
        private UInt16 _db_annunciator_1_mode;

        #endregion

        #region Properties

        public UInt16 DB_ANNUNCIATOR_STATE{
            get { return this._db_annunciator_state; }
            set { this._db_annunciator_state = value; }
        }

        public UInt16 DB_ANNUNCIATOR_1_MODE{
            get { return this._db_annunciator_1_mode; }
            set { this._db_annunciator_1_mode = value; }
        }

        #endregion
    }
}
