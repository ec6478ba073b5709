' All tests run one after the other on one STA thread, the thread that owns the program's forms.
<Assembly: Apartment(Threading.ApartmentState.STA)>
<Assembly: NonParallelizable>
