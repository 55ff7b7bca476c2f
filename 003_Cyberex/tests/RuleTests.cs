/*
 * Checks fixed rules: the value ranges pages take from a freshly reset model, the CRC routine's
 * check value, and the order in which DeviceMapModel reads its entries. The constructor wires a
 * controller and calls New, so the static model is reset before each test.
 */
using System.Text;
using Cyberex.Classes;
using Cyberex.Controller;
using Cyberex.UI;
using Xunit;

namespace Cyberex.Tests
{
    public class RuleTests
    {
        public RuleTests()
        {
            FakeMainView main = new FakeMainView();
            new MainFormController(main);
            main.New();
        }

        [Fact]
        public void Pages_TakeTheirRangesFromTheModel()
        {
            AnalogInputs analog = new AnalogInputs(new FakeMainView());
            Modbus modbus = new Modbus();

            // Each range is three numbers. The upper bound of 1000 is enforced, so setting 1001
            // throws.
            Assert.Equal(new[] { 10, 0, 1000 }, analog.SetRangeAnalogInput1AlarmThreshold);
            Assert.Equal(new[] { 1, 0, 1000 }, modbus.SetRangeSlaveId);
            Assert.Equal(new[] { 3, 0, 2000 }, modbus.SetRangeResponseTimeOut);
            Assert.Equal(new[] { 1, 0, 1000 }, modbus.SetRangeMaxRepeatedAttempts);
            Assert.Throws<System.ArgumentOutOfRangeException>(() => analog.AnalogInput1AlarmThreshold = 1001);
        }

        [Fact]
        public void Crc_IsCrc16WithPolynomialA001AndStartZero()
        {
            // "123456789" is the usual CRC check input and gives 0xBB3D for this polynomial and
            // start value. A length of zero returns the start value, 0.
            Assert.Equal(0xBB3D, Validation.GetCRC(Encoding.ASCII.GetBytes("123456789"), 9));
            Assert.Equal(0, Validation.GetCRC(new byte[] { 1, 2 }, 0));
        }

        [Fact]
        public void DeviceMap_IsReadInDeclarationOrder()
        {
            Assert.Equal("LT", DeviceMapModel.ProductSeries);
            Assert.Equal("7C000", DeviceMapModel.IntegerParamsStartAddress);
            Assert.Equal("25", DeviceMapModel.GUIIntegerParamsPerProfile);
            Assert.Equal("7B000", DeviceMapModel.ModbusMapParamsStartAddress);
        }
    }
}
