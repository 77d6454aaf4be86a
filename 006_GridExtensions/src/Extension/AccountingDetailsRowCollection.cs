namespace Extension
{
    using System;
    using System.Collections;
    using System.Windows.Forms;

    /// <summary>
    /// Represents a collection of AccountingDetailsRow objects.
    /// </summary>
    public class AccountingDetailsRowCollection : CollectionBase
    {
        public AccountingDetailsRowCollection()
        {
        }

        /// <summary>
        /// A null argument throws NullReferenceException when AddRange reads Count. The array
        /// overload behaves the same when it reads Length.
        /// </summary>
        public AccountingDetailsRowCollection( AccountingDetailsRowCollection value)
        {
            this.AddRange(value);
        }

        public AccountingDetailsRowCollection(AccountingDetailsRow[] value)
        {
            this.AddRange(value);
        }

        public AccountingDetailsRow this[int index]
        {
            get { return (AccountingDetailsRow) this.List[index] ; }
        }

        public int Add(string _Extra, string _Extra1, string _Particulars, string _DrCr, string _Amount)
        {
            AccountingDetailsRow AResult = new AccountingDetailsRow (_Extra, _Extra1, _Particulars, _DrCr, _Amount);
            return this.Add(AResult);
        }
        
        /// <summary>
        /// Returns the index where the row was stored, which is the new count minus one.
        /// </summary>
        public int Add( AccountingDetailsRow value)
        {
            return this.List.Add(value);
        }
        
        public void AddRange(AccountingDetailsRow[] value)
        {
            for (int i = 0; (i < value.Length); i = (i + 1)) {
                this.Add(value[i]);
            }
        }

        public void AddRange(AccountingDetailsRowCollection value)
        {
            // Count is read once, so adding a collection to itself ends. For example, 3 items
            // become 6 instead of looping forever.
            for (int i = 0, Count = value.Count; i < Count; i++)
            {
                this.Add(value[i]);
            }
        }
        
        public bool Contains(AccountingDetailsRow value)
        {
            return (this.List.Contains(value));
        }
        
        public void CopyTo(AccountingDetailsRow[] array, int index)
        {
            this.List.CopyTo(array, index);
        }
        
        public int IndexOf( AccountingDetailsRow value)
        {
            return this.List.IndexOf(value);
        }
        
        public void Insert(int index, AccountingDetailsRow value)
        {
            this.List.Insert(index, value);
        }


        public void Remove(AccountingDetailsRow value)
        {
            this.List.Remove(value);
        }

        /// <summary>
        /// Hides CollectionBase.GetEnumerator so a foreach over this type gets a typed Current.
        /// Code that enumerates through a CollectionBase or IEnumerable reference still gets the
        /// untyped base enumerator.
        /// </summary>
        public new AccountingDetailsRowCollectionEnumerator GetEnumerator()
        {
            return new AccountingDetailsRowCollectionEnumerator(this);
        }

        public class AccountingDetailsRowCollectionEnumerator : IEnumerator
        {
            IEnumerator _enumerator;
            IEnumerable _collection;
            
            public AccountingDetailsRowCollectionEnumerator(AccountingDetailsRowCollection mappings)
            {
                // The cast to IEnumerable calls the base enumerator rather than the hiding method
                // above, so this constructor does not call itself.
                this._collection = ((IEnumerable) (mappings));
                this._enumerator = _collection.GetEnumerator();
            }
            
            public AccountingDetailsRow Current
            {
                get
                {
                    return ((AccountingDetailsRow)(_enumerator.Current));
                }
            }
            
            object IEnumerator.Current
            {
                get
                {
                    return _enumerator.Current;
                }
            }
            
            public bool MoveNext()
            {
                return _enumerator.MoveNext();
            }
            
            bool IEnumerator.MoveNext()
            {
                return _enumerator.MoveNext();
            }

            public void Reset()
            {
                _enumerator.Reset();
            }

            void IEnumerator.Reset()
            {
                _enumerator.Reset();
            }
        }
    }
}
