/*
 * Compares two objects property by property through reflection, shows standard message boxes and
 * computes a 16-bit CRC over a byte buffer. AreObjectsEqual walks the public readable instance
 * properties of the first object's type. It sends directly comparable values to AreValuesEqual,
 * compares enumerables element by element, and recurses into class-typed properties and into
 * elements that can't be compared directly. The comparison and CRC methods catch every exception
 * and log it through ExceptionLogger instead of letting it propagate. The methods are static and
 * need no instance; an instance only carries an int array.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace Cyberex.Classes
{
    public class Validation
    {
        /// <summary>
        /// Backing field for SetRange; the property stores and returns this same array reference,
        /// so changes the caller makes to that array show through here.
        /// </summary>
        private int[] setRange;

        //Constructor
        public Validation(int[] setRange)
        {
            SetRange = setRange;
        }

        //Properties
        public int[] SetRange
        {
            get { return setRange; }
            set { setRange = value; }
        }

        #region Methods

        /// <summary>
        /// Can the type be directly compared?
        /// </summary>
        private static bool CanDirectlyCompare(Type type)
        {
            // Strings, enums and all structs pass this check, because each implements IComparable
            // or is a value type; a type that passes is compared as one value rather than walked
            // as a collection or an object.
            return typeof(IComparable).IsAssignableFrom(type) || type.IsPrimitive || type.IsValueType;
        }

        /// <summary>
        /// Two values are equal only if the null checks pass, CompareTo returns zero when the first
        /// value is IComparable, and object.Equals also agrees. Two nulls give true, since
        /// CompareTo is skipped and object.Equals(null, null) is true. For example, a boxed 5
        /// against 5 passes both tests.
        /// </summary>
        private static bool AreValuesEqual(object valueA, object valueB)
        {
            bool valueEqual = false;

            try
            {
                IComparable selfValueComparer = null;
                selfValueComparer = valueA as IComparable;

                // This runs first, so CompareTo is never handed a null second value on this path.
                if (valueA == null && valueB != null || valueA != null && valueB == null)
                {
                    valueEqual = false;
                }
                else if (selfValueComparer != null && selfValueComparer.CompareTo(valueB) != 0)
                {
                    valueEqual = false;
                }
                else if (!object.Equals(valueA, valueB))
                {
                    valueEqual = false;
                }
                else
                {
                    valueEqual = true;
                }
            }
            catch (Exception ex)
            {
                // A throw from CompareTo lands here, as when Int32.CompareTo gets a boxed long. In
                // that case valueEqual is still false, because only the final branch sets it true.
                ExceptionLogger.LogWrite(ex);
            }

            return valueEqual;
        }

        /// <summary>
        /// Names in ignoreList are skipped only at this level, because the recursive calls below
        /// pass no list. With both objects non-null, result starts true and any mismatching
        /// property sets it false. Nothing sets it back, and the loop doesn't stop early, so every
        /// property is still read.
        /// </summary>
        public static bool AreObjectsEqual(object objectA, object objectB, string[] ignoreList = null)
        {
            bool result = false;

            try
            {
                if (objectA != null && objectB != null)
                {
                    Type objectType = null;
                    // Properties come from objectA's runtime type, and the same PropertyInfo is
                    // used to read objectB.
                    objectType = objectA.GetType();

                    result = true; // assume by default they are equal
                    foreach (PropertyInfo propertyInfo in objectType.GetProperties(BindingFlags.Public | BindingFlags.Instance).Where(p => p.CanRead && (ignoreList == null || !ignoreList.Contains(p.Name))))
                    {
                        object selfValue = null;
                        object toValue = null;

                        // Get the value of the property
                        selfValue = propertyInfo.GetValue(objectA, null);
                        toValue = propertyInfo.GetValue(objectB, null);

                        // check if it's a value type or implements IComparible (which also covers value types) or its a string
                        if (CanDirectlyCompare(propertyInfo.PropertyType))
                        {
                            // This branch is tested before the IEnumerable one, so a string, which
                            // is both IComparable and enumerable, is compared as one value and not
                            // character by character.
                            if (!AreValuesEqual(selfValue, toValue))
                            {
                                // Only direct value mismatches are written to the console;
                                // collection and nested-object mismatches just clear result.
                                Console.WriteLine("Mismatch with property '{0}.{1}' found.", objectType.FullName, propertyInfo.Name);
                                result = false;
                            }
                        }
                        // Check if implements IEnumerable
                        else if (typeof(IEnumerable).IsAssignableFrom(propertyInfo.PropertyType))
                        {
                            // Iterate through collections
                            IEnumerable<object> selfValues = null;
                            IEnumerable<object> toValues = null;
                            int selfValueCount = 0;
                            int toValueCount = 0;

                            // A null collection on one side only is a mismatch; when both are
                            // null, nothing is compared and the property counts as equal.
                            if (selfValue == null && toValue != null || selfValue != null && toValue == null)
                            {
                                result = false;
                            }
                            else if (selfValue != null && toValue != null)
                            {
                                selfValues = ((IEnumerable)selfValue).Cast<object>();
                                toValues = ((IEnumerable)toValue).Cast<object>();
                                selfValueCount = selfValues.Count();
                                toValueCount = toValues.Count();

                                // Lengths must match before any element is looked at.
                                if (selfValueCount != toValueCount)
                                {
                                    result = false;
                                }
                                else
                                {
                                    // Elements are paired by position, so the same items in
                                    // another order don't match. For example, with [1, 2] against
                                    // [1, 3], index 0 matches and index 1 sets result false.
                                    for (int index = 0; index <= selfValueCount - 1; index++)
                                    {
                                        object mySelf = null;
                                        object To = null;

                                        mySelf = selfValues.ElementAt(index);
                                        To = toValues.ElementAt(index);

                                        // The branch is chosen from the runtime type of the
                                        // element on objectA's side.
                                        if (CanDirectlyCompare(mySelf.GetType()))
                                        {
                                            if (!AreValuesEqual(mySelf, To))
                                            {
                                                result = false;
                                            }
                                        }
                                        else
                                        {
                                            if (!AreObjectsEqual(mySelf, To))
                                            {
                                                result = false;
                                            }
                                        }
                                    }
                                }
                            }
                        }
                        // Check if its a class
                        else if (propertyInfo.PropertyType.IsClass)
                        {
                            // Class-typed properties recurse. In the nested call, two nulls give
                            // true through its Object.Equals branch, and a single null gives
                            // false.
                            if (!AreObjectsEqual(propertyInfo.GetValue(objectA, null), propertyInfo.GetValue(objectB, null)))
                            {
                                result = false;
                            }
                        }
                        else
                        {
                            // A property type that fits none of the branches above, such as an
                            // interface type that is not enumerable, counts as a mismatch.
                            result = false;
                        }
                    }
                }
                else
                {
                    // With a null on either side, the result is Object.Equals, which is true only
                    // when both are null.
                    result = Object.Equals(objectA, objectB);
                }
            }
            catch (Exception ex)
            {
                // Any exception, including one thrown by a property getter, is logged rather than
                // rethrown, and result is returned as it stood at that moment.
                ExceptionLogger.LogWrite(ex);
            }

            return (result);
        }

        public static void ShowSuccessMessage(string messageText)
        {
            // MessageBox.Show is modal, so the caller blocks until the user closes the box.
            MessageBox.Show(messageText, "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
        }

        public static void ShowErrorMessage(string messageText)
        {
            MessageBox.Show(messageText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        public static bool Confirmation(string messageText)
        {
            // Only Yes returns true; No or any other dialog result returns false.
            if (MessageBox.Show(messageText, "Confirmation", MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) == DialogResult.Yes)
            {
                return true;
            }

            return false;
        }

        //Calculates crc-16 with the modbus polynomial
        public static ushort GetCRC(byte[] buf, int lbuf)
        {
            // Only the first lbuf bytes of buf are processed, and an lbuf of zero or less returns
            // 0. An lbuf past the end of buf makes the index throw, which is logged, and the CRC
            // of the bytes already processed is returned.
            ushort result = 0;
            try
            {
                int carry = 0;
                // 0xA001 is the bit-reversed form of the polynomial, which suits a register that
                // shifts right with each byte entering at the low bits.
                const ushort polynomial = 0xA001;

                // The register starts at 0. For example, the single byte 0x01 becomes 0xC0C1 after
                // its eight shifts.
                result = 0;
                for (int count = 0; count <= lbuf - 1; count++)
                {
                    result = Convert.ToUInt16(result ^ buf[count]);
                    for (int loop = 0; loop <= 7; loop++)
                    {
                        // -(result & 1) is 0 or -1, with all bits set, so masking with the
                        // polynomial yields 0 or 0xA001. The XOR therefore applies only when the
                        // bit about to shift out is 1, without a branch.
                        carry = -(result & 1);
                        carry = polynomial & carry;
                        // Both the byte XOR and this shifted XOR stay within 16 bits, so
                        // Convert.ToUInt16 never overflows here.
                        result = Convert.ToUInt16((result >> 1) ^ carry);
                    }
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }

            return (result);
        }

        #endregion Methods
    }
}
