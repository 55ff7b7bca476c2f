/*
 * Holds four RS485 line settings in the "GCU Communication" category: number of slaves, baud rate,
 * parity and stop bit. Each is stored as a position whose display text comes from a MasterData
 * list. The constructor builds unlabelled PropertyModels, then assigns each through its setter,
 * which labels it and looks up the text. The lookups run at construction, so an out-of-range
 * argument throws there. Setters copy the assigned object's PropertyValue into the existing field
 * rather than storing the new object.
 */
using Cyberex.Classes;
using System.Linq;

namespace Cyberex.Model
{
    public class RS485Model
    {
        private int sectionId;

        private PropertyModel noOfSlaves;

        private PropertyModel baudRate;

        private PropertyModel parity;

        private PropertyModel stopBit;
        public RS485Model(int noOfSlaves,int baudRate,int parity,int stopBit)
        {
            this.noOfSlaves                 =   new PropertyModel("", "", noOfSlaves,"");
            this.baudRate                   =   new PropertyModel("", "", baudRate,"");
            this.parity                     =   new PropertyModel("", "", parity,"");
            this.stopBit                    =   new PropertyModel("", "", stopBit,"");

            this.NoOfSlaves                 =   this.noOfSlaves;
            this.BaudRate                   =   this.baudRate;
            this.Parity                     =   this.parity;
            this.StopBit                    =   this.stopBit;

        }

        public int SectionId
        {
            get { return sectionId; }
            set { sectionId = 1000; }
        }
        public PropertyModel NoOfSlaves
        {
            get { return noOfSlaves; }
            set
            {
                noOfSlaves.PropertyCategory                             =   "GCU Communication";
                noOfSlaves.PropertyDisplayName                          =   "No Of Slaves";
                noOfSlaves.PropertyValue                                =   value.PropertyValue;
                // Even the slave count is a position: the displayed text is the
                // MasterData.NoOfSlaves entry at that position, so PropertyValue 0 shows whatever
                // that list holds first.
                noOfSlaves.PropertyDisplayValue                         = MasterData.NoOfSlaves.ElementAt(value.PropertyValue);
            }
        }
        public PropertyModel BaudRate
        {
            get { return baudRate; }
            set
            {
                baudRate.PropertyCategory                               =   "GCU Communication";
                baudRate.PropertyDisplayName                            =   "Baud Rate";
                baudRate.PropertyValue                                  =   value.PropertyValue;
                // PropertyValue is a position in MasterData.BaudRate. ElementAt throws
                // ArgumentOutOfRangeException for a negative or too-large index, after
                // PropertyValue has already been written.
                baudRate.PropertyDisplayValue                           =   MasterData.BaudRate.ElementAt(value.PropertyValue);
            }
        }
        public PropertyModel Parity
        {
            get { return parity; }
            set
            {
                parity.PropertyCategory                                 =   "GCU Communication";
                parity.PropertyDisplayName                              =   "Parity";
                parity.PropertyValue                                    =   value.PropertyValue;
                // This is the same position lookup, in MasterData.Parity.
                parity.PropertyDisplayValue                             =   MasterData.Parity.ElementAt(value.PropertyValue);
            }
        }
        public PropertyModel StopBit
        {
            get { return stopBit; }
            set
            {
                stopBit.PropertyCategory                                =   "GCU Communication";
                stopBit.PropertyDisplayName                             =   "Stop Bit";
                stopBit.PropertyValue                                   =   value.PropertyValue;
                // This is the same position lookup, in MasterData.StopBit.
                stopBit.PropertyDisplayValue                            =   MasterData.StopBit.ElementAt(value.PropertyValue);
            }
        }
    }
}
