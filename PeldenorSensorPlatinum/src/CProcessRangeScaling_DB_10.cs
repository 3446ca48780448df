/*
 * Holds DB_10 two-point data as a manual set and a live set of reading/input pairs, plus a UInt16
 * manual/live selector. Each of the nine properties reads or writes its own field with no
 * validation, and each starts at zero until set.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CProcessRangeScaling_DB_10
    {
        #region Fields

        /// <summary>
        /// Any UInt16 from 0 to 65535 is accepted for the selector. This class never uses it to
        /// choose between the manual and live sets, both of which are always kept.
        /// </summary>
        private UInt16 _db_10_manual_live;
        /// <summary>
        /// The manual pairs accept any floats, so reading 1 equal to reading 2 is stored as given.
        /// </summary>
        private float _db_10_manual_reading_1;
        private float _db_10_manual_input_1;
        private float _db_10_manual_reading_2;
        private float _db_10_manual_input_2;
        /// <summary>
        /// The live fields are independent of the manual ones, so writing one set leaves the other
        /// as it was.
        /// </summary>
        private float _db_10_live_reading_1;
        private float _db_10_live_input_1;
        private float _db_10_live_reading_2;
        private float _db_10_live_input_2;

        #endregion

        #region Properties

        public UInt16 DB_10_MANUAL_LIVE{
            get { return this._db_10_manual_live; }
            set { this._db_10_manual_live = value; }
        }

        public float DB_10_MANUAL_READING_1{
            get { return this._db_10_manual_reading_1; }
            set { this._db_10_manual_reading_1 = value; }
        }

        public float DB_10_MANUAL_INPUT_1{
            get { return this._db_10_manual_input_1; }
            set { this._db_10_manual_input_1 = value; }
        }

        public float DB_10_MANUAL_READING_2{
            get { return this._db_10_manual_reading_2; }
            set { this._db_10_manual_reading_2 = value; }
        }

        public float DB_10_MANUAL_INPUT_2{
            get { return this._db_10_manual_input_2; }
            set { this._db_10_manual_input_2 = value; }
        }

        public float DB_10_LIVE_READING_1{
            get { return this._db_10_live_reading_1; }
            set { this._db_10_live_reading_1 = value; }
        }

        public float DB_10_LIVE_INPUT_1{
            get { return this._db_10_live_input_1; }
            set { this._db_10_live_input_1 = value; }
        }

        public float DB_10_LIVE_READING_2{
            get { return this._db_10_live_reading_2; }
            set { this._db_10_live_reading_2 = value; }
        }

        public float DB_10_LIVE_INPUT_2{
            get { return this._db_10_live_input_2; }
            set { this._db_10_live_input_2 = value; }
        }

        #endregion
    }
}
